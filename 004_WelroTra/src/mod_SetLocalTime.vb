' Declares the Win32 SYSTEMTIME layout and the kernel32 calls that read and set the system clock
' in UTC. Change_System_Time returns immediately without using them.
Imports System.Runtime.InteropServices
Module mod_SetLocalTime
    ''' <summary>
    ''' The field order and the 16-bit widths must match the native structure, because it is passed
    ''' to native code by reference.
    ''' </summary>
    Public Structure SYSTEMTIME
        Dim wYear As UInt16
        Dim wMonth As UInt16
        Dim wDayOfWeek As UInt16
        Dim wDay As UInt16
        Dim wHour As UInt16
        Dim wMinute As UInt16
        Dim wSecond As UInt16
        Dim wMilliseconds As UInt16
    End Structure
    <DllImport("kernel32.dll")> Public Function SetSystemTime(ByRef lpSystemTime As SYSTEMTIME) As UInt32
    End Function
    <DllImport("kernel32.dll")> Public Sub GetSystemTime(ByRef lpSystemTime As SYSTEMTIME)
    End Sub
    Sub Change_System_Time(ByVal sData As String)
        Exit Sub
End Sub
End Module
