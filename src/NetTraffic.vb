Imports System.Net.NetworkInformation

Public Class NetTraffic

    ''' <summary>
    ''' The machine's network interfaces of the types that mainForm lists as valid (Ethernet, Ppp,
    ''' Wireless80211), so loopback and tunnels are not offered.
    ''' </summary>
    Public Function GetNetInterfaces() As NetworkInterface()
        Dim validNicTypes As NetworkInterfaceType() = {NetworkInterfaceType.Ethernet, _
                                                       NetworkInterfaceType.Ppp, _
                                                       NetworkInterfaceType.Wireless80211}
        Return Array.FindAll(NetworkInterface.GetAllNetworkInterfaces(), _
                             Function(nic) Array.IndexOf(validNicTypes, nic.NetworkInterfaceType) >= 0)
    End Function

End Class
