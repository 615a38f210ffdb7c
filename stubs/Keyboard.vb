' Stand-in for My.Computer.Keyboard, compiled in only off Windows. There SendKeys reaches no other
' program: Mono types the keys into this program's own focused control. So the keys go to the
' console this program runs in, its standard output, with {Enter} as a new line.
Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property Keyboard As New ConsoleKeyboard
    End Class

    Friend Class ConsoleKeyboard

        Public Sub SendKeys(ByVal keys As String)
            Console.Write(keys.Replace("{Enter}", Environment.NewLine))
        End Sub
    End Class
End Namespace
