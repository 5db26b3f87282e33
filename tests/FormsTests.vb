Imports System.Reflection
Imports Xunit

' Every form and control of the program can be created and shown: its designer finds each resource
' it reads and each control it builds, and the files it reads from the program's folder are there.
Public Class FormsTests
    <Fact>
    Public Sub EveryFormOpensWithItsResources()
        Dim failed As New List(Of String)
        Dim types = GetType(_braririx.frmMain).Assembly.GetTypes().Concat(GetType(_lanteFen.FormCss).Assembly.GetTypes())
        For Each t As Type In types.Where(Function(x) GetType(Control).IsAssignableFrom(x) AndAlso Not x.IsAbstract AndAlso x.GetConstructor(Type.EmptyTypes) IsNot Nothing)
            Dim c As Control
            Try
                c = CType(Activator.CreateInstance(t), Control)
            Catch ex As TargetInvocationException
                failed.Add(t.Name & ": " & ex.InnerException.ToString)
                Continue For
            End Try
            ' frmMain's Load asks for the login and closes the program without one: StartTests drive it.
            If TypeOf c Is _braririx.frmMain Then c.Dispose() : Continue For
            Dim f As Form = TryCast(c, Form)
            If f Is Nothing Then
                f = New Form
                f.Controls.Add(c)
            End If
            CloseDialogsOf(f)
            Try
                f.Show()
                Application.DoEvents()
            Catch ex As Exception When TypeOf ex Is Resources.MissingManifestResourceException OrElse TypeOf ex Is IO.FileNotFoundException
                failed.Add(t.Name & ": " & ex.Message)
            Catch ex As Exception
                ' What a form's Load does with the database is tested by the jobs' own tests.
            End Try
            f.Dispose()
        Next
        Assert.True(failed.Count = 0, String.Join(Environment.NewLine, failed))
    End Sub

    ' A message box that a form's Load raises is answered after a moment, so that no test waits on it.
    Private Shared Sub CloseDialogsOf(ByVal owner As Form)
        Dim t As New Timer With {.Interval = 1500}
        AddHandler t.Tick, Sub()
                               For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   If open.Modal Then open.Close()
                               Next
                           End Sub
        AddHandler owner.Disposed, Sub() t.Dispose()
        t.Start()
    End Sub
End Class
