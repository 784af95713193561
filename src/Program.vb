''' <summary>
''' Opens the device given in args(0), writes args(2) to args(1) only when there are three
''' arguments, prints each status and the read state, then closes.
''' </summary>
Module Program

    Sub Main(ByVal args As String())
        Dim OnOff As Byte
        Console.WriteLine("Open " & Sacomsw6_Device_Open(args(0)))
        If args.Length > 2 Then Console.WriteLine("Out " & Sacomsw6_Out(args(0), args(1), args(2)))
        Console.WriteLine("In " & Sacomsw6_In(args(0), args(1), OnOff) & " " & OnOff)
        Sacomsw6_Device_Close(args(0))
    End Sub

End Module
