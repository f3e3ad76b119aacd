''' <summary>
''' A caller of VelneNix: builds FEL with the settings string given on the command line, runs its
''' action and prints the result.
''' </summary>
Module Program
    Sub Main(ByVal args As String())
        Dim fel As New VelneNix.FEL(String.Join(" ", args))
        fel.AsignarAccion()
        Console.WriteLine("Ack: " & fel.Ack)
        Console.WriteLine("CodigoError: " & fel.CodigoError)
        Console.WriteLine("DescripcionError: " & fel.DescripcionError)
    End Sub
End Module
