' Stand-in for the maker's firmware flasher (SerialBootloader.exe, started by the program's
' bootloader button): it names itself and its arguments, and exits 0.
Module Program
    Sub Main(args As String())
        Console.WriteLine("SerialBootloader stand-in, arguments: [{0}]", String.Join(" ", args))
    End Sub
End Module
