' Does the part of the calling program, which reaches cominicaInfile through COM: there is no COM
' here, so it creates the class itself and calls it as that program does.
' Start: example.exe <usuario> <clave> <factura>. The factura's first line is the header of setDte,
' the second its 20 custom values, and each further line the 19 values of one setDetalle.
Module Program
    Sub Main(ByVal args() As String)
        Dim lineas = IO.File.ReadAllLines(args(2))
        Dim com As New cominicaInfile
        Console.WriteLine(com.comunicaWs(args(0)))
        Console.WriteLine(CallByName(com, "setDte", CallType.Method, {lineas(0)}.Concat(lineas(1).Split(","c)).ToArray()))
        For indice = 0 To lineas.Length - 3
            Console.WriteLine(CallByName(com, "setDetalle", CallType.Method, lineas(indice + 2).Split(","c).Concat({CStr(indice)}).ToArray()))
        Next
        Console.WriteLine(com.enviaData(args(0), args(1)))
    End Sub
End Module
