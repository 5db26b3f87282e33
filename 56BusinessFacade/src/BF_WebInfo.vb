Imports _tortaRel

''' <summary>
''' Declares no members, so instances carry only what Object provides.
''' </summary>
Public Class BF_WebInfo
End Class
