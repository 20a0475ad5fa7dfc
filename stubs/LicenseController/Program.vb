' Stand-in for the protected application that the wizard starts (Try, Start Trial, and No on the
' de-activate screen): it only says that it started, with its arguments.
Module Program
    Sub Main(ByVal args() As String)
        System.Console.WriteLine("License Controller started with arguments: [" & String.Join(" ", args) & "]")
    End Sub
End Module
