Imports _tortaRel


Public Class GetArea
    Dim DAIT As New DA_IPTable
    Dim DAMA As New DA_MobTable
    '功能说明:根据ip地址，获取所在地区
    '调用时间:2008.12.11
    Public Function GetIpArea(ByVal IpAddr As String) As String
        If IpAddr = "" Then Return "" '获取失败，返回空

        Dim Names() As String = IpAddr.Split(".")
        ' An address with fewer than four dot-separated parts gives ""; parts after the fourth are
        ' ignored.
        If Names.Length < 4 Then Return "" '获取失败，返回空

        ' Each part converts implicitly from String to Decimal, so a non-numeric part throws out
        ' of this method.
        Dim d1, d2, d3, d4 As Decimal
        d1 = Names(0)
        d2 = Names(1)
        d3 = Names(2)
        d4 = Names(3)
        Dim ipNum As Decimal = 16777216 * d1 + 65536 * d2 + 256 * d3 + d4
        ' Takes the Country of the first range whose StartIpNum..EndIpNum includes that number.
        Dim DT As DataTable = DAIT.Info("top 1 Country", " and StartIpNum<='" & ipNum & "' and EndIpNum>='" & ipNum & "'", "")
        If DT.Rows.Count = 0 Then Return "" '获取失败，返回空
        Return DT.Rows(0).Item(0)
    End Function

    '根据号码获取归属地
    Public Function GetMobArea(ByVal Mob As String) As String
        Try
            ' The first seven digits identify the number's area, e.g. "13812345678" gives 1381234;
            ' a shorter or non-numeric text throws and ends in "".
            Dim num As Integer = CInt(Mob.Substring(0, 7))
            Dim dt As DataTable = DAMA.Search("top 1 Province,Prefecture", " and number2='" & num & "'", "")
            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    ' Province and Prefecture are joined unless they are equal, so a city whose
                    ' two names match appears once.
                    Return .Item("Province") & IIf(.Item("Prefecture") = .Item("Province"), "", .Item("Prefecture"))
                End With
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function

    '初始化省份
    Public Function InitProvince(ByVal cbx As DevExpress.XtraEditors.ComboBoxEdit)
        Dim ProvinceList As String = "上海,广东,江苏,山东,浙江,河南,河北,辽宁,四川,湖南,湖北,福建,北京,安徽,内蒙古,澳门,黑龙江,陕西,广西,江西,天津,吉林,山西,重庆,云南,新疆,甘肃,贵州,海南,宁夏,青海,台湾,香港,西藏"
        Dim ProvinceArray() As String = ProvinceList.Split(",")
        cbx.Properties.Items.Clear()
        ' The empty first item lets the user pick no province.
        cbx.Properties.Items.Add("")
        cbx.Properties.Items.AddRange(ProvinceArray)
    End Function
End Class
