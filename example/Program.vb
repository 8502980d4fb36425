' Prints the digits of each command-line argument, one line each.
Module Program
    Sub Main(args As String())
        For Each arg In args
            Console.WriteLine(Module1.SomenteNumeros(arg))
        Next
    End Sub
End Module
