'Stand-in for one member of Visual Basic's run-time, compiled into the program (src/WindowsApplication1.vbproj):
'My.Computer.Network.IsAvailable, which Form1 checks at its load and before registering. Mono answers it from
'NetworkInterface.GetIsNetworkAvailable, which is always True there; this answers as Windows does, True while
'a network interface other than loopback and tunnel is up.
Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property Network() As MyNetwork
            Get
                Return New MyNetwork
            End Get
        End Property
    End Class

    Friend Class MyNetwork

        Public ReadOnly Property IsAvailable() As Boolean
            Get
                Return System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces.Any(
                    Function(n) n.OperationalStatus = System.Net.NetworkInformation.OperationalStatus.Up AndAlso
                                n.NetworkInterfaceType <> System.Net.NetworkInformation.NetworkInterfaceType.Loopback AndAlso
                                n.NetworkInterfaceType <> System.Net.NetworkInformation.NetworkInterfaceType.Tunnel)
            End Get
        End Property
    End Class
End Namespace
