Imports WinPacNet

Partial Public Class Form1
    ''' <summary>
    ''' Byte count of the last successful EEPROM write, shared with the read handler, which reads
    ''' exactly this many bytes.
    ''' </summary>
    Private ReadLen As UInt32 = 0

    Public Shared Sub Main()
        Application.Run(My.Forms.Form1)
    End Sub 'Main

    Private Sub btnEEPROM_Write_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEEPROM_Write.Click
        Dim Buff As Byte()
        Dim Index As UInt32
        ' Non-numeric or negative index text leaves the handler before any EEPROM call.
        If Not UInt32.TryParse(txtbEEPROM_Index.Text, Index) Then Return
        Buff = System.Text.Encoding.ASCII.GetBytes(txtbEEPROM_Write.Text)
        ' Called on every write, just before pac_WriteMemory.
        Call WinPAC.pac_EnableEEPROM(True)
        ' Read reuses this length; before any write it stays 0.
        If WinPAC.pac_WriteMemory(Index, Buff, Convert.ToUInt32(Buff.Length), 1) Then ReadLen = Convert.ToUInt32(Buff.Length)
    End Sub

    Private Sub btnEEPROM_Read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEEPROM_Read.Click
        Dim Buff_R(9) As Byte
        Dim Index As UInt32
        If Not UInt32.TryParse(txtbEEPROM_Index.Text, Index) Then Return
        ' The buffer never shrinks below 10 bytes; only the ReadLen bytes read are shown.
        If ReadLen > 10 Then ReDim Buff_R(CInt(ReadLen) - 1)

        ' For example, after writing "HELLO" at an index, ReadLen is 5, so five bytes are read
        ' into the 10-byte buffer and only those five are decoded into the text box.
        Call WinPAC.pac_ReadMemory(Index, Buff_R, ReadLen, 1)
        txtbEEPROM_Read.Text = System.Text.Encoding.ASCII.GetString(Buff_R, 0, CInt(ReadLen))
    End Sub
End Class
