Imports System.Management

Public Class MacAddress
    ''' <summary>
    ''' Queries WMI for every network adapter configuration and keeps the MAC of the last IP-enabled
    ''' adapter in enumeration order. With no such adapter it returns Nothing, and any WMI failure
    ''' returns "macerror".
    ''' </summary>
    Public Function EnumNetworkAdapters() As String
        Try
            Dim m_strMac As String
            Using m_objectSearcher As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_NetworkAdapterConfiguration")
            Dim m_objectMO As ManagementObject

            Using m_objectCollection As ManagementObjectCollection = m_objectSearcher.Get()
            For Each m_objectMO In m_objectCollection
                If CBool(m_objectMO("IPEnabled")) Then
                    m_strMac = CType(m_objectMO("MACAddress"), String)
                End If
            Next
            End Using
            End Using

            Return m_strMac
        Catch ex As Exception
            Return "macerror"
        End Try
    End Function
End Class
