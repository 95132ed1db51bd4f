' Stand-in for the WinPAC controller's WinPacNet library (namespace WinPacNet, from the project name):
' the controller's 16 KiB EEPROM is held in this process.
Public Class WinPAC
    Private Shared ReadOnly EEPROM(16 * 1024 - 1) As Byte
    Private Shared WriteEnabled As Boolean = False

    Public Shared Sub pac_EnableEEPROM(ByVal bEnable As Boolean)
        WriteEnabled = bEnable
    End Sub

    ' Copies dwLength bytes of lpBuff in at address while writes are allowed.
    Public Shared Function pac_WriteMemory(ByVal address As UInt32, ByVal lpBuff As Byte(), ByVal dwLength As UInt32, ByVal mem_type As Integer) As Boolean
        If Not WriteEnabled OrElse CLng(address) + dwLength > EEPROM.Length Then Return False
        Array.Copy(lpBuff, 0, EEPROM, CLng(address), CLng(dwLength))
        Return True
    End Function

    ' Copies dwLength bytes at address into lpBuff.
    Public Shared Function pac_ReadMemory(ByVal address As UInt32, ByVal lpBuff As Byte(), ByVal dwLength As UInt32, ByVal mem_type As Integer) As Boolean
        If CLng(address) + dwLength > EEPROM.Length Then Return False
        Array.Copy(EEPROM, CLng(address), lpBuff, 0, CLng(dwLength))
        Return True
    End Function
End Class
