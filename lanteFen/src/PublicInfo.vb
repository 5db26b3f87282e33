' Session-wide state kept in shared fields, which any code can read or change without an instance:
' user and company identity, membership level, experience and score, counters, background images
' and lookup tables. Fields keep their initial defaults, such as "", 0, -1 or False, until other
' code assigns them.
Imports DBOP247.common
Public Class PublicInfo
    '云版
    Public Shared YunArea As String = ""
    Public Shared MyAttentArea As String = "" '我关注的地区
    ''' <summary>
    ''' Version and CurVersion have no initializer, so they are Nothing rather than "" until set.
    ''' </summary>
    Public Shared Version As String '版本号
    Public Shared CurVersion As String '当前版本信息
    '基本版
    Public Shared UserNo As String = ""
    Public Shared UserName As String = ""
    Public Shared SpreadMan As String = ""
    Public Shared Name As String = "" '姓名
    Public Shared InfoType As Integer = -1
    Public Shared IpAddress As String = "" '上次
    Public Shared Mac As String = "" '上次
    Public Shared IpArea As String = "" '上次
    Public Shared IsUsed As Int32 = 0
    Public Shared IsOur As Int32 = 0 '是不是本部人员
    '56系统
    Public Shared MemberLevel As Int32 = 0 '会员等级
    Public Shared MemberExp As Int32 = 0 '经验值用于计算会员等级
    Public Shared MemberScore As Int32 = 0 '积分用于消费
    ''' <summary>
    ''' myCollect and myAdd are Short, so they hold at most 32767.
    ''' </summary>
    Public Shared myCollect As Short = 0 '我收藏的木头数量
    Public Shared myAdd As Short = 0 '我发布的木头数量
    Public Shared IsLogin As Boolean = False
    Public Shared YunInptTime As String = ""
    Public Shared CompanyNo As String = ""
    Public Shared CompanyName As String = ""
    Public Shared TrackPower As Integer = 0 '追踪条数
    Public Shared IsYunTrackUse As Integer = 0 '是否启用云追踪
    ''' <summary>
    ''' RegTime holds the clock time at which the class's shared fields were initialized, until it
    ''' is replaced.
    ''' </summary>
    Public Shared RegTime As DateTime = Now()
    Public Shared Account As Decimal = 0
    Public Shared SysMsgState As Short = 0 '是不是gengxinxiaoxi
    Public Shared SysMsgContext As String = ""
    Public Shared Photo As Short = 0 '0代表未添加，1代表已添加
    Public Shared yunnum1 As Integer = 0
    Public Shared yunnum2 As Integer = 0
    Public Shared bgImg_d As Image '内页背景
    Public Shared bgImg_d2 As Image '首页背景
    Public Shared CustomerDT As DataTable '客户分类
    Public Shared TrackTypeDT As DataTable '联系状态
    Public Shared KeyWordsDT As DataTable '关键字

End Class
