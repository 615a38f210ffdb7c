Public Class NetshTests
    Implements IDisposable

    Private ReadOnly form As New MyNetshmultipleipaddress.Form1
    Private ReadOnly typed As New StringWriter
    Private ReadOnly standardOutput As TextWriter = Console.Out
    Private ReadOnly home As String = Directory.GetCurrentDirectory()
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ' Arranged as at start (README): the console stand-in under the two names that Mono's
    ' Process.Start looks for in the working folder, and standard output captured.
    Public Sub New()
        Dim stub As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/cmd.exe")
        Directory.CreateDirectory(Path.Combine(folder, "c:/windows/system32"))
        ' Off Windows, backslashes are not separators, so this is one file named with them, beside
        ' the nested c:/windows/system32 copy below.
        File.Copy(stub, Path.Combine(folder, "c:\windows\system32\cmd.exe"))
        File.Copy(stub, Path.Combine(folder, "c:/windows/system32/cmd.exe"))
        Directory.SetCurrentDirectory(folder)
        Console.SetOut(typed)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        Console.SetOut(standardOutput)
        Directory.SetCurrentDirectory(home)
        Directory.Delete(folder, True)
    End Sub

    Private Sub AddAddresses(ByVal partialIP As String, ByVal mask As String, ByVal count As String)
        ' Cleared so typed holds only this click's output, which Addresses relies on.
        typed.GetStringBuilder().Clear()
        form.Controls("TxtPartialIP").Text = partialIP
        form.Controls("TxtSubnet").Text = mask
        form.Controls("TxtNumIP").Text = count
        form.Controls("TxtGateway").Text = "10.97.16.254"
        CType(form.Controls("Btnaddip"), Button).PerformClick()
    End Sub

    Private Function Addresses(ByVal partialIP As String, ByVal mask As String, ByVal count As String) As String()
        AddAddresses(partialIP, mask, count)
        Return Regex.Matches(typed.ToString(), "addr=(\S+)").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    <Fact>
    Public Sub ClassCTypesNetshAndOneLinePerAddress()
        AddAddresses("10.97.16.", "255.255.255.0", "2")
        Dim lines As String() = {"netsh", "interface", "ipv4",
            "add address ""Local Area Connection"" addr=10.97.16.1 mask=255.255.255.0 gateway=10.97.16.254 gwmetric=5",
            "add address ""Local Area Connection"" addr=10.97.16.2 mask=255.255.255.0 gateway=10.97.16.254 gwmetric=5"}
        Assert.Equal(String.Join(Environment.NewLine, lines) & Environment.NewLine, typed.ToString())
        Assert.Empty(Addresses("10.97.16.", "255.255.255.0", ""))
    End Sub

    <Fact>
    Public Sub MaskPicksTheAddressClass()
        Assert.Equal({"10.0.0.0", "10.1.0.0", "10.0.1.0", "10.1.1.0", "10.0.0.1", "10.1.0.1", "10.0.1.1", "10.1.1.1"},
                     Addresses("10.", "255.0.0.0", "1"))
        Assert.Equal({"10.97.0.1", "10.97.1.1"}, Addresses("10.97.", "255.255.0.0", "1"))
        ' A mask outside these forms, or an empty one, types no addresses.
        Assert.Empty(Addresses("10.97.", "255.25.0.0", "1"))
        Assert.Empty(Addresses("10.", "", "1"))
    End Sub
End Class
