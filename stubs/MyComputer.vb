' Stand-in for My.Computer.Network.IsAvailable off Windows, where Mono answers True even when
' loopback is the only interface.
Imports System.Net.NetworkInformation

Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Network As New MyNetwork
    End Class

    Friend Class MyNetwork
        ''' <summary>
        ''' True when some network interface other than loopback is up.
        ''' </summary>
        Public ReadOnly Property IsAvailable As Boolean
            Get
                Return NetworkInterface.GetAllNetworkInterfaces().Any(Function(n) n.OperationalStatus = OperationalStatus.Up AndAlso n.NetworkInterfaceType <> NetworkInterfaceType.Loopback)
            End Get
        End Property
    End Class
End Namespace
