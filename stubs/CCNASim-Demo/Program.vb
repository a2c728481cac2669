' Stand-in for the network simulator that frmexnetsim starts, CCNASim-Demo.exe, another product
' that can't be had here. It writes the arguments it was started with to standard output and to
' CCNASim-Demo.txt beside itself, and exits.
Module Program
    Sub Main(ByVal args As String())
        Dim text As String = String.Join(" ", args)
        Console.WriteLine(text)
        IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CCNASim-Demo.txt"), text)
    End Sub
End Module
