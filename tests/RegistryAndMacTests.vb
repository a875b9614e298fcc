Imports System.Net.NetworkInformation
Imports System.Net.Sockets

Public Class RegistryAndMacTests

    <Fact>
    Public Sub PutRegistryWritesAValueThatGetRegistryFinds()
        Dim subKey As String = "Software\draroNiaTests"
        modCommon1.putRegistry(modCommon1.HKEY_CURRENT_USER, subKey, "체크", "5", modCommon1.REG_DWORD)
        Assert.Equal(0L, modCommon1.getRegistry(modCommon1.HKEY_CURRENT_USER, subKey, "체크"))
        Assert.NotEqual(0L, modCommon1.getRegistry(modCommon1.HKEY_CURRENT_USER, subKey, Guid.NewGuid().ToString()))
        Assert.NotEqual(0L, modCommon1.getRegistry(modCommon1.HKEY_CURRENT_USER, subKey & "\" & Guid.NewGuid().ToString(), "체크"))
    End Sub

    <Fact>
    Public Sub GetRemoteMacAddressFindsThisMachinesOwnAddress()
        Dim own As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces().First(
            Function(n) n.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso
                n.GetIPProperties().UnicastAddresses.Any(Function(a) a.Address.AddressFamily = AddressFamily.InterNetwork))
        Dim address As String = own.GetIPProperties().UnicastAddresses.First(Function(a) a.Address.AddressFamily = AddressFamily.InterNetwork).Address.ToString()
        Dim mac As String = "unchanged"
        Assert.True(modCommonNew.getRemoteMacAddress(address, mac))
        Assert.Equal(BitConverter.ToString(own.GetPhysicalAddress().GetAddressBytes()) & "-00", mac)
    End Sub

    <Fact>
    Public Sub GetRemoteMacAddressOfAnUnknownAddressLeavesZeros()
        Dim mac As String = "unchanged"
        ' An address of a documentation range (RFC 5737): in no neighbour table, on no interface.
        modCommonNew.getRemoteMacAddress("198.51.100.77", mac)
        Assert.Equal("00-00-00-00-00-00-00", mac)
    End Sub

    <Fact>
    Public Sub GetRemoteMacAddressFromNameGivesTheFirstInterfacesMac()
        Dim first As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces()(0)
        Dim expected As String = String.Concat(first.GetPhysicalAddress().GetAddressBytes().Select(Function(b) b.ToString("X2")))
        Assert.Equal(expected, modCommonNew.getRemoteMacAddressFromName("", ""))
    End Sub

End Class
