Imports WinPacNet

Partial Public Class Form1
    Private ReadLen As UInt32 = 0

    Public Shared Sub Main()
        Application.Run(My.Forms.Form1)
    End Sub 'Main

    Private Sub btnEEPROM_Write_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEEPROM_Write.Click
        Dim Buff(9) As Byte
        Buff = System.Text.Encoding.ASCII.GetBytes(txtbEEPROM_Write.Text)
        Call WinPAC.pac_EnableEEPROM(True)
        Call WinPAC.pac_WriteMemory(Convert.ToUInt32(txtbEEPROM_Index.Text), Buff, Convert.ToUInt32(Buff.Length), 1)
        ' Read reuses this length; before any write it stays 0.
        ReadLen = Convert.ToUInt32(Buff.Length)
    End Sub

    Private Sub btnEEPROM_Read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEEPROM_Read.Click
        Dim Buff_R(9) As Byte
        ' The buffer never shrinks below 10 bytes, so after writing "abc" (ReadLen 3) the shown
        ' text is 3 letters plus 7 zero bytes.
        If ReadLen > 10 Then ReDim Buff_R(CInt(ReadLen) - 1)

        Call WinPAC.pac_ReadMemory(Convert.ToUInt32(txtbEEPROM_Index.Text), Buff_R, ReadLen, 1)
        txtbEEPROM_Read.Text = System.Text.Encoding.ASCII.GetString(Buff_R, 0, Buff_R.Length)
    End Sub
End Class
