''' <summary>
''' Finds the running game and reads and writes its memory through kernel32. Addresses are the
''' game's own 32-bit addresses.
''' </summary>
Module GameMemory
    Private Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Boolean, ByVal dwProcessId As Integer) As IntPtr
    Private Declare Function ReadProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As IntPtr, ByVal lpBuffer() As Byte, ByVal nSize As IntPtr, ByVal lpNumberOfBytesRead As IntPtr) As Boolean
    Private Declare Function WriteProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As IntPtr, ByVal lpBuffer() As Byte, ByVal nSize As IntPtr, ByVal lpNumberOfBytesWritten As IntPtr) As Boolean

    Const PROCESS_ALL_ACCESS As Integer = &H1F0FFF
    Dim hProcess As IntPtr

    ''' <summary>
    ''' Opens the game's process (sonic.exe) and tells whether it was found.
    ''' </summary>
    Public Function Attach() As Boolean
        Dim game() As Process = Process.GetProcessesByName("sonic")
        If game.Length = 0 Then Return False
        hProcess = OpenProcess(PROCESS_ALL_ACCESS, False, game(0).Id)
        Return hProcess <> IntPtr.Zero
    End Function

    Public Function ReadBytes(ByVal address As UInteger, ByVal count As Integer) As Byte()
        Dim b(count - 1) As Byte
        ReadProcessMemory(hProcess, New IntPtr(address), b, New IntPtr(count), IntPtr.Zero)
        Return b
    End Function

    Public Sub WriteBytes(ByVal address As UInteger, ByVal bytes() As Byte)
        WriteProcessMemory(hProcess, New IntPtr(address), bytes, New IntPtr(bytes.Length), IntPtr.Zero)
    End Sub

    Public Sub WriteValue(ByVal address As UInteger, ByVal value As UShort)
        WriteBytes(address, BitConverter.GetBytes(value))
    End Sub

    ''' <summary>
    ''' Tells whether CSng takes the text.
    ''' </summary>
    Public Function isFloat(ByVal text As String) As Boolean
        Try
            Dim value As Single = CSng(text)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
