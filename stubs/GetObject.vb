' Stand-in for WMI, the Windows host service that GetObject("winmgmts:") reaches through COM;
' Mono has no COM. Form1's unqualified GetObject binds to this module, since members of its own
' namespace come first. Its ExecQuery of Win32_NetworkAdapterConfiguration lists this machine's
' running adapters with their IPv4 addresses; every other GetObject goes on to Interaction.GetObject.
Imports System.Net.NetworkInformation
Imports System.Net.Sockets

Namespace ixbeDex

    Public Module WmiStandIn

        Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
            If PathName = "winmgmts:" Then Return New WmiService()
            Return Interaction.GetObject(PathName, [Class])
        End Function

    End Module

    Public Class WmiService

        Public Function ExecQuery(ByVal query As String) As List(Of NetworkAdapterConfiguration)
            Dim adapters As New List(Of NetworkAdapterConfiguration)
            If InStr(query, "Win32_NetworkAdapterConfiguration", CompareMethod.Text) = 0 Then Return adapters
            For Each adapter As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                If adapter.OperationalStatus <> OperationalStatus.Up Then Continue For
                Dim addresses As New List(Of String)
                For Each address As UnicastIPAddressInformation In adapter.GetIPProperties().UnicastAddresses
                    If address.Address.AddressFamily = AddressFamily.InterNetwork Then addresses.Add(address.Address.ToString())
                Next
                If addresses.Count > 0 Then adapters.Add(New NetworkAdapterConfiguration With {.IPAddress = addresses.ToArray()})
            Next
            Return adapters
        End Function

    End Class

    Public Class NetworkAdapterConfiguration
        Public Property IPAddress As String()
    End Class

End Namespace
