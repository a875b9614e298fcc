Imports System.Net.NetworkInformation
Imports System.Net.Sockets

Public Class RegistryAndMacTests

    <Fact>
    Public Sub PutRegistryWritesAValueThatGetRegistryFinds()
        Dim subKey As String = "Software\draroNiaTests"
        modCommon1.putRegistry(modCommon1.HKEY_CURRENT_USER, subKey, "체크", "5", modCommon1.REG_DWORD)
        ' getRegistry gives 0 here though 5 was written, so it returns a status rather than the
        ' data. Below, a missing value name and a missing subkey each give a nonzero status.
        Assert.Equal(0L, modCommon1.getRegistry(modCommon1.HKEY_CURRENT_USER, subKey, "체크"))
        ' The stand-in's store holds the value as its type and data bytes: 5 as a 4-byte DWORD.
        Assert.Contains("HKEY_CURRENT_USER\" & subKey & vbTab & "체크" & vbTab & "4" & vbTab & "05000000",
                        File.ReadAllLines(Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".draroNia-registry")))
        Assert.NotEqual(0L, modCommon1.getRegistry(modCommon1.HKEY_CURRENT_USER, subKey, Guid.NewGuid().ToString()))
        Assert.NotEqual(0L, modCommon1.getRegistry(modCommon1.HKEY_CURRENT_USER, subKey & "\" & Guid.NewGuid().ToString(), "체크"))
    End Sub

    ' This machine's first interface with an IPv4 address, other than loopback, and that address.
    Private Function OwnInterface(ByRef address As String) As NetworkInterface
        ' First throws if no interface qualifies, so the tests that use this need a non-loopback
        ' IPv4 address.
        Dim own As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces().First(
            Function(n) n.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso
                n.GetIPProperties().UnicastAddresses.Any(Function(a) a.Address.AddressFamily = AddressFamily.InterNetwork))
        address = own.GetIPProperties().UnicastAddresses.First(Function(a) a.Address.AddressFamily = AddressFamily.InterNetwork).Address.ToString()
        Return own
    End Function

    <Fact>
    Public Sub GetRemoteMacAddressFindsThisMachinesOwnAddress()
        Dim address As String = ""
        Dim own As NetworkInterface = OwnInterface(address)
        Dim mac As String = "unchanged"
        ' On success the call returns True and sets the MAC in BitConverter form, hex bytes joined
        ' by hyphens.
        Assert.True(modCommonNew.getRemoteMacAddress(address, mac))
        Assert.Equal(BitConverter.ToString(own.GetPhysicalAddress().GetAddressBytes()), mac)
    End Sub

    <Fact>
    Public Sub GetRemoteMacAddressReportsAFailedLookup()
        Dim mac As String = "unchanged"
        ' An address of a documentation range (RFC 5737): in no neighbour table, on no interface.
        Assert.False(modCommonNew.getRemoteMacAddress("198.51.100.77", mac))
        ' Text that is no address does not throw either. Both failed lookups return False and
        ' leave mac as it was.
        Assert.False(modCommonNew.getRemoteMacAddress("not an address", mac))
        Assert.Equal("unchanged", mac)
    End Sub

    <Fact>
    Public Sub GetRemoteMacAddressFromNameLooksUpTheNamedComputer()
        Dim address As String = ""
        Dim own As NetworkInterface = OwnInterface(address)
        ' The name form is given an IP address in place of a name, and an empty second argument.
        ' It returns the address as PhysicalAddress.ToString writes it, with no separators.
        Assert.Equal(own.GetPhysicalAddress().ToString(), modCommonNew.getRemoteMacAddressFromName(address, ""))
    End Sub

End Class
