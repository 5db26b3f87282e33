Imports System.Reflection
Imports Xunit

' Every form and control of the program can be created and shown: its designer finds each resource
' it reads and each control it builds.
Public Class FormsTests
    <Fact>
    Public Sub EveryFormOpensWithItsResources()
        Dim failed As New List(Of String)
        Dim types = GetType(_braririx.frmMain).Assembly.GetTypes().Concat(GetType(_lanteFen.FormCss).Assembly.GetTypes())
        For Each t As Type In types.Where(Function(x) GetType(Control).IsAssignableFrom(x) AndAlso Not x.IsAbstract AndAlso x.GetConstructor(Type.EmptyTypes) IsNot Nothing)
            Try
                Dim c As Control = CType(Activator.CreateInstance(t), Control)
                Dim f As Form = TryCast(c, Form)
                If f Is Nothing Then
                    f = New Form
                    f.Controls.Add(c)
                End If
                CloseDialogsOf(f)
                f.Show()
                Application.DoEvents()
                f.Dispose()
            Catch ex As Exception
                Dim inner As Exception = If(TypeOf ex Is TargetInvocationException, ex.InnerException, ex)
                failed.Add(t.Name & ": " & inner.GetType.Name & " " & inner.Message)
            End Try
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
