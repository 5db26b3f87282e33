''' <summary>
''' The title bar of the info forms (frmAddInfo, frmAddReply, frmFeedBack, frmReplyInfo): the
''' lanteFen mySysTitle, which shows the guest or member tip across the width its form gives it.
''' </summary>
Public Class myInfoTitle
    Inherits _lanteFen.mySysTitle
End Class

''' <summary>
''' The same title bar on the wide view forms (frmAnswer, frmInfoDetail, frmViewMyInfo).
''' </summary>
Public Class myInfoTitle_700
    Inherits _lanteFen.mySysTitle

    ''' <summary>
    ''' Shows the member's tip after a login from the hosting form.
    ''' </summary>
    Public Sub InitLoginTitle()
        RefreshTitle()
    End Sub
End Class
