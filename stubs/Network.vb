' Stand-in for My.Computer.Network, compiled in only where the build is not on Windows. Mono's
' IsAvailable answers True always, with no network too, so this asks the interfaces themselves.
Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly interfaces As New InterfaceNetwork

        Public Shadows ReadOnly Property Network() As InterfaceNetwork
            Get
                Return interfaces
            End Get
        End Property

    End Class

    Friend Class InterfaceNetwork

        ' True when an interface other than the loopback is up.
        Public ReadOnly Property IsAvailable() As Boolean
            Get
                Return Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Any(
                    Function(adapter) adapter.OperationalStatus = Net.NetworkInformation.OperationalStatus.Up AndAlso
                                      adapter.NetworkInterfaceType <> Net.NetworkInformation.NetworkInterfaceType.Loopback)
            End Get
        End Property

    End Class

End Namespace
