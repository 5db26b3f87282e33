Option Explicit On 

Public Class checkboxview
    Inherits System.Windows.Forms.Panel


    Public checkBol As Boolean

    Sub New()
        Me.SuspendLayout()
        Me.Name = "checkboxview"
        Me.Dock = DockStyle.Fill
        Me.ResumeLayout(False)

    End Sub


    ''' <summary>
    ''' Paints a flat fill: pink when checkBol is True, grey otherwise. Skipped at design time so
    ''' the designer shows a plain panel.
    ''' </summary>
    Private Sub checkboxview_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If Me.DesignMode = True Then Exit Sub
        Dim g As Graphics = e.Graphics
        Try
            If checkBol = True Then
                g.Clear(Color.FromArgb(255, 128, 128))
            Else
                g.Clear(Color.FromArgb(120, 120, 120))
            End If

        Catch

        End Try

    End Sub

End Class
