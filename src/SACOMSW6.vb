' Declares cdecl calls into the native SACOMSW6.DLL that open and close a device by Id and write
' or read a channel's on/off byte.
Imports System.Runtime.InteropServices

Module SACOMSW6

    <DllImport("SACOMSW6.DLL", EntryPoint:="Sacomsw6_Device_Open", CallingConvention:=CallingConvention.Cdecl)>
    Public Function Sacomsw6_Device_Open(ByVal Id As Short) As Short
    End Function

    <DllImport("SACOMSW6.DLL", EntryPoint:="Sacomsw6_Device_Close", CallingConvention:=CallingConvention.Cdecl)>
    Public Sub Sacomsw6_Device_Close(ByVal Id As Short)
    End Sub

    <DllImport("SACOMSW6.DLL", EntryPoint:="Sacomsw6_Out", CallingConvention:=CallingConvention.Cdecl)>
    Public Function Sacomsw6_Out(ByVal Id As Short, ByVal ch As Byte, ByVal OnOff As Byte) As Short
    End Function

    ''' <summary>
    ''' ByRef makes the native side receive a byte pointer, so the read state comes back through
    ''' OnOff, apart from the Short result.
    ''' </summary>
    <DllImport("SACOMSW6.DLL", EntryPoint:="Sacomsw6_In", CallingConvention:=CallingConvention.Cdecl)>
    Public Function Sacomsw6_In(ByVal Id As Short, ByVal ch As Byte, ByRef OnOff As Byte) As Short
    End Function

End Module
