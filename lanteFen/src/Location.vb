Option Explicit On 

Public Class Location
    Inherits System.Windows.Forms.Control

    ''' <summary>
    ''' Shared, so one array serves every instance in the process.
    ''' </summary>
    Public Shared l() As Double


End Class
