' Declares the ANSI kernel32 call that changes the process's current working directory.
Imports Microsoft.Win32
Module modDirectory
Declare Function SetCurrentDirectory Lib "kernel32" Alias "SetCurrentDirectoryA" (ByVal lpPathName As String) As Integer
End Module
