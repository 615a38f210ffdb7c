<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit builds a new instance for each test, so every test gets its own Form1, shown in the
''' constructor and closed in Dispose.
''' </summary>
Public Class DecimalToBinaryTests
    Implements IDisposable

    Private ReadOnly form As New Decimal_to_binary.Form1

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    ''' <summary>
    ''' Finds the control by Name among the form's own Controls only; an unknown name gives Nothing,
    ''' so the caller then fails on Text.
    ''' </summary>
    Private Function Box(ByVal name As String) As Control
        Return form.Controls(name)
    End Function

    Private Sub Click(ByVal name As String)
        CType(form.Controls(name), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub DecimalButtonWritesEightBitBinaryAndSkipsWhatItCannotConvert()
        Box("TxtDecimal").Text = "200"
        ' Seeded with a different value so the assertion shows that the click wrote the result:
        ' 200 is 128+64+8, giving 11001000.
        Box("TxtBinary").Text = "1010"
        Click("btnconvertbinary")
        Assert.Equal("11001000", Box("TxtBinary").Text)

        ' Empty, non-numeric and above-255 input each leave the seeded binary text as it was.
        For Each text As String In {"", "abc", "300"}
            Box("TxtDecimal").Text = text
            Box("TxtBinary").Text = "1010"
            Click("btnconvertbinary")
            Assert.Equal("1010", Box("TxtBinary").Text)
        Next
    End Sub

    <Fact>
    Public Sub TypingDecimalFillsBinaryAndHexadecimal()
        Box("TxtDecimal").Text = "37"
        ' Typing alone converts: 37 is 32+4+1, padded to eight digits, and 2×16+5 in hexadecimal.
        Assert.Equal("00100101", Box("TxtBinary").Text)
        Assert.Equal("25", Box("TxtHexidecimal").Text)
        Box("TxtDecimal").Text = "3000000000"
        Assert.Equal("00100101", Box("TxtBinary").Text)
    End Sub

    <Fact>
    Public Sub BinaryButtonWritesDecimal()
        Box("TxtBinary").Text = "10100011"
        ' 10100011 is 128+32+2+1, so 163 replaces the seeded 256.
        Box("TxtDecimal").Text = "256"
        Click("btnbinarydecimal")
        Assert.Equal("163", Box("TxtDecimal").Text)

        ' The button also takes fewer than eight digits, while a non-binary digit leaves the
        ' earlier 5.
        Box("TxtBinary").Text = "101"
        Click("btnbinarydecimal")
        Assert.Equal("5", Box("TxtDecimal").Text)
        Box("TxtBinary").Text = "1010001a"
        Click("btnbinarydecimal")
        Assert.Equal("5", Box("TxtDecimal").Text)
    End Sub

    <Fact>
    Public Sub TypingEightBinaryDigitsFillsDecimalAndHexadecimal()
        ' Typing converts only at exactly eight binary digits, so seven leave the decimal box
        ' empty.
        Box("TxtBinary").Text = "1111111"
        Assert.Equal("", Box("TxtDecimal").Text)
        Box("TxtBinary").Text = "11111111"
        Assert.Equal("255", Box("TxtDecimal").Text)
        Assert.Equal("FF", Box("TxtHexidecimal").Text)

        For Each text As String In {"1111111a", "111111110"}
            Box("TxtBinary").Text = text
            Assert.Equal(text, Box("TxtBinary").Text)
            Assert.Equal("255", Box("TxtDecimal").Text)
        Next
    End Sub

    <Fact>
    Public Sub TypingHexadecimalFillsBinaryAndDecimal()
        ' Lowercase hex is accepted, an invalid digit empties the binary box, and each hex digit
        ' gives four binary digits, so A3F gives twelve.
        Box("TxtHexidecimal").Text = "A3"
        Assert.Equal("10100011", Box("TxtBinary").Text)
        Assert.Equal("163", Box("TxtDecimal").Text)

        Box("TxtHexidecimal").Text = "a3"
        Assert.Equal("10100011", Box("TxtBinary").Text)
        Box("TxtHexidecimal").Text = "3G"
        Assert.Equal("", Box("TxtBinary").Text)
        Box("TxtHexidecimal").Text = "A3F"
        Assert.Equal("101000111111", Box("TxtBinary").Text)
        Assert.Equal("A3F", Box("TxtHexidecimal").Text)
    End Sub
End Class
