''' <summary>
''' Converts a value between decimal, eight-bit binary and hexadecimal text boxes using place-value
''' tables, 128 down to 1 for bytes and 8 down to 1 for hex digits. Typing or pressing a button
''' writes results into the other boxes. Each write to a box's Text raises that box's TextChanged
''' handler, so one edit can run through several handlers in turn. The binary box is the hub: the
''' decimal and hex paths both produce an eight-character bit string, and the binary handler derives
''' decimal and hex from it. Only values that fit in eight bits flow between all three boxes.
''' </summary>
Public Class Form1

    Private Sub btnconvertbinary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnconvertbinary.Click
        Dim i, dec As Integer

        ' Weights of the eight bit positions, most significant first; each is tested and
        ' subtracted greedily so the bit string is built left to right.
        Dim power() As Integer = New Integer() {128, 64, 32, 16, 8, 4, 2, 1}
        Dim binary As String = ""
        If TxtDecimal.Text = "" Then Exit Sub
        If Not IsNumeric(TxtDecimal.Text) Then Exit Sub
        ' Values above 255 need more than eight bits and are ignored. Negative values pass this
        ' test but fail every comparison below, giving 00000000.
        If CDbl(TxtDecimal.Text) > 255 Then Exit Sub
        ' The text is converted implicitly to Integer, so a fractional entry is rounded before its
        ' bits are taken.
        dec = TxtDecimal.Text
        ' Example: 200 takes 128 (leaving 72), then 64 (leaving 8), skips 32 and 16, takes 8
        ' (leaving 0) and skips the rest, giving 11001000.
        For i = 0 To 7
            If dec >= power(i) Then
                binary = binary & 1
                dec -= power(i)
            Else
                binary = binary & 0
            End If
        Next
        ' Writing the result raises TxtBinary_TextChanged, which fills the hex box from these
        ' eight bits.
        TxtBinary.Text = binary
    End Sub

    ''' <summary>
    ''' Repeats the button's conversion on every keystroke so the binary box follows the decimal box
    ''' as it is typed.
    ''' </summary>
    Private Sub TxtDecimal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDecimal.TextChanged
        Dim i, dec As Integer
        Dim power() As Integer = New Integer() {128, 64, 32, 16, 8, 4, 2, 1}
        Dim binary As String = ""
        If TxtDecimal.Text = "" Then Exit Sub
        If Not IsNumeric(TxtDecimal.Text) Then Exit Sub
        If CDbl(TxtDecimal.Text) > 255 Then Exit Sub
        dec = TxtDecimal.Text
        For i = 0 To 7
            If dec >= power(i) Then
                binary = binary & 1
                dec -= power(i)
            Else
                binary = binary & 0
            End If
        Next
        ' When the bits change, TxtBinary_TextChanged rewrites the decimal box as the bit sum, so
        ' an entry such as 007 is shown back as 7.
        TxtBinary.Text = binary
    End Sub

    Private Sub btnbinarydecimal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbinarydecimal.Click
        Dim ary(0 To 7) As Integer
        Dim sum, i As Integer
        Dim power() As Integer = New Integer() {128, 64, 32, 16, 8, 4, 2, 1}
        If TxtBinary.Text = "" Then Exit Sub
        ' The pattern matches when any character other than 0 or 1 occurs anywhere in the text,
        ' and such input is rejected.
        If TxtBinary.Text Like "*[!01]*" Then Exit Sub
        sum = 0
        For i = 0 To 7
            ' Length is checked inside the loop, so input over eight characters exits on the first
            ' pass without writing a result.
            If ((TxtBinary.Text.Length > 8) Or (TxtBinary.Text.Length <= 0)) Then Exit Sub
            ' Shorter input is read with leading zeros, so character i carries weight power(i).
            ary(i) = CInt(TxtBinary.Text.PadLeft(8, "0"c).Substring(i, 1))
            If ary(i) = 1 Then
                ary(i) = power(i)
            Else

            End If
            sum += ary(i)
        Next
        ' When the decimal text changes, TxtDecimal_TextChanged pads the binary box back to eight
        ' digits: 101 gives 5, and the binary box then shows 00000101.
        TxtDecimal.Text = sum.ToString
    End Sub

    Private Sub TxtBinary_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBinary.TextChanged
        Dim i, l, j As Integer
        Dim sum As Integer
        Dim power() As Integer = New Integer() {128, 64, 32, 16, 8, 4, 2, 1}
        ' Weights within a four-bit group, used to turn each group into one hex digit.
        Dim power1() As Integer = New Integer() {8, 4, 2, 1}
        Dim hextext As String = ""
        Dim str As String = ""
        Dim convertlist As New List(Of String)
        Dim m As Integer
        Dim inputary(0 To 7) As Integer
        Dim counter As Integer
        sum = 0
        counter = 0
        If TxtBinary.Text Like "*[!01]*" Then Exit Sub
        For i = 0 To 7
            ' Only an input of exactly eight characters of 0 and 1 is converted. Other input
            ' leaves the other boxes unchanged, so partial or longer typing does nothing.
            If ((TxtBinary.Text.Length >= 0) And (TxtBinary.Text.Length <= 7)) Or (TxtBinary.Text.Length > 8) Then Exit Sub
            If TxtBinary.Text.Length = 8 Then str = TxtBinary.Text
            ' Each bit becomes its weight from power, so the running sum is the byte's decimal
            ' value.
            inputary(i) = CInt(TxtBinary.Text.Substring(i, 1))
            If inputary(i) = 1 Then
                inputary(i) = power(i)
            Else
            End If
            sum += inputary(i)
        Next
        ' Example: 11001000 splits into 1100 and 1000, which weigh 12 and 8, so Hex yields C and 8
        ' and the box shows C8 while the decimal box shows 200.
        If ((TxtBinary.Text.Length >= 8) And (str <> "")) Then
            For m = 0 To str.Length - 1 Step 4
                If m = (str.Length - 1) Then
                    convertlist.Add(str.Substring(m, 1))
                Else
                    convertlist.Add(str.Substring(m, 4))
                End If
            Next
            For l = 0 To convertlist.Count - 1
                For j = 0 To 3
                    inputary(j) = CInt(convertlist(l).Substring(j, 1))

                    If inputary(j) = 1 Then
                        inputary(j) = power1(j)
                    Else
                    End If
                    counter += inputary(j)
                Next
                ' Hex turns each group total of 0 to 15 into one uppercase digit, and counter is
                ' reset so the next group starts from zero.
                hextext += Hex(counter)
                counter = 0
            Next
        End If
        TxtDecimal.Text = sum.ToString
        TxtHexidecimal.Text = hextext


    End Sub

    Private Sub TxtHexidecimal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHexidecimal.TextChanged
        Dim binary As String = ""
        Dim wordbinary As String
        Dim i As Integer
        If TxtHexidecimal.Text <> "" Then
            ' Only lengths 2 to 6 are converted. Any other length, or a character that is not a hex
            ' digit, clears TxtBinary, because binary stays empty.
            If ((TxtHexidecimal.Text.Length >= 2) And (TxtHexidecimal.Text.Length <= 6)) Then
                For i = 0 To TxtHexidecimal.Text.Length - 1
                    Dim wordcheck As String
                    ' ToUpper lets lowercase entries such as c8 convert the same way as C8.
                    wordcheck = TxtHexidecimal.Text.Substring(i, 1).ToUpper
                    ' Each hex digit expands to four bits, so two digits give the eight characters
                    ' the binary handler needs.
                    If wordcheck = "F" Then
                        wordbinary = "1111"
                    ElseIf wordcheck = "E" Then
                        wordbinary = "1110"
                    ElseIf wordcheck = "D" Then
                        wordbinary = "1101"
                    ElseIf wordcheck = "C" Then
                        wordbinary = "1100"
                    ElseIf wordcheck = "B" Then
                        wordbinary = "1011"
                    ElseIf wordcheck = "A" Then
                        wordbinary = "1010"
                    ElseIf wordcheck = "9" Then
                        wordbinary = "1001"
                    ElseIf wordcheck = "8" Then
                        wordbinary = "1000"
                    ElseIf wordcheck = "7" Then
                        wordbinary = "0111"
                    ElseIf wordcheck = "6" Then
                        wordbinary = "0110"
                    ElseIf wordcheck = "5" Then
                        wordbinary = "0101"
                    ElseIf wordcheck = "4" Then
                        wordbinary = "0100"
                    ElseIf wordcheck = "3" Then
                        wordbinary = "0011"
                    ElseIf wordcheck = "2" Then
                        wordbinary = "0010"
                    ElseIf wordcheck = "1" Then
                        wordbinary = "0001"
                    ElseIf wordcheck = "0" Then
                        wordbinary = "0000"
                    Else
                        binary = ""
                        Exit For
                    End If
                    binary += wordbinary
                Next
            End If
        End If
        ' Two hex digits give eight bits, which the binary handler turns into decimal and hex.
        ' Three to six digits give 12 to 24 bits, which that handler ignores because it accepts
        ' exactly eight.
        TxtBinary.Text = binary
    End Sub

    Private Sub BtnBinaryToHex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBinaryToHex.Click
        Dim l, j As Integer
        Dim power1() As Integer = New Integer() {8, 4, 2, 1}
        Dim str As String = ""
        Dim hextext As String = ""
        Dim convertlist As New List(Of String)
        Dim m As Integer
        Dim inputary(0 To 7) As Integer
        Dim counter As Integer
        If TxtBinary.Text Like "*[!01]*" Then Exit Sub
        ' Uses the same four-bit grouping as TxtBinary_TextChanged, but runs only on demand.
        ' Anything other than exactly eight characters of 0 and 1 leaves the hex box unchanged.
        If TxtBinary.Text.Length = 8 Then str = TxtBinary.Text
        If ((TxtBinary.Text.Length >= 8) And (str <> "")) Then
            For m = 0 To str.Length - 1 Step 4
                If m = (str.Length - 1) Then
                    convertlist.Add(str.Substring(m, 1))
                Else
                    convertlist.Add(str.Substring(m, 4))
                End If
            Next
            For l = 0 To convertlist.Count - 1
                For j = 0 To 3
                    inputary(j) = CInt(convertlist(l).Substring(j, 1))

                    If inputary(j) = 1 Then
                        inputary(j) = power1(j)
                    Else
                    End If
                    counter += inputary(j)
                Next
                hextext += Hex(counter)
                counter = 0
            Next
            TxtHexidecimal.Text = hextext
        End If
    End Sub
End Class
