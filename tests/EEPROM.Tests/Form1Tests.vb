' The three jobs of the window, through Form1 and the WinPacNet stand-in that the program references.
Public Class Form1Tests
    ''' <summary>
    ''' The cast to Button throws if no control has that name, so a renamed control fails the test
    ''' here rather than passing silently.
    ''' </summary>
    Private Shared Sub Click(ByVal form As Form, ByVal button As String)
        CType(form.Controls(button), Button).PerformClick()
    End Sub

    Private Shared Sub WriteAt(ByVal form As Form, ByVal index As String, ByVal text As String)
        form.Controls("txtbEEPROM_Index").Text = index
        form.Controls("txtbEEPROM_Write").Text = text
        Click(form, "btnEEPROM_Write")
    End Sub

    <Fact>
    Public Sub MainOpensTheEEPROMWindow()
        Dim title As String = Nothing
        ' Application.Idle fires once the message loop started by Main is waiting for input, so
        ' this handler records the title of the first open form and closes it, which ends Main and
        ' lets the test continue.
        Dim closeFirstForm As EventHandler = Sub(sender, e)
                                                 Dim shown As Form = Application.OpenForms(0)
                                                 title = shown.Text
                                                 shown.Close()
                                             End Sub
        AddHandler Application.Idle, closeFirstForm
        Try
            Form1.Main()
        Finally
            ' Removing the handler keeps later Idle events in other tests from closing their
            ' forms.
            RemoveHandler Application.Idle, closeFirstForm
        End Try
        Assert.Equal("EEPROM", title)
    End Sub

    <Fact>
    Public Sub WriteStoresTheTextAtTheIndex()
        Using form As New Form1()
            form.Show()
            WriteAt(form, "5", "abc")
        End Using
        Dim stored(2) As Byte
        ' The EEPROM array is shared and outlives the disposed form, so the bytes written through
        ' the window can still be read here.
        WinPAC.pac_ReadMemory(5, stored, 3, 1)
        Assert.Equal("abc", System.Text.Encoding.ASCII.GetString(stored))
    End Sub

    <Fact>
    Public Sub ReadShowsTheLastWrittenLength()
        Using form As New Form1()
            form.Show()
            WriteAt(form, "100", "EEPROM stand-in")
            Click(form, "btnEEPROM_Read")
            Assert.Equal("EEPROM stand-in", form.Controls("txtbEEPROM_Read").Text)

            ' Writing only copies three bytes, so bytes from 103 onward still hold the earlier
            ' text; showing "abc" therefore depends on the read length following the last write.
            WriteAt(form, "100", "abc")
            Click(form, "btnEEPROM_Read")
            Assert.Equal("abc", form.Controls("txtbEEPROM_Read").Text)
        End Using
    End Sub

    <Fact>
    Public Sub WriteAndReadPassOverAnIndexThatIsNoNumber()
        Using form As New Form1()
            form.Show()
            WriteAt(form, "-1", "abc")
            form.Controls("txtbEEPROM_Index").Text = "x"
            Click(form, "btnEEPROM_Read")
            Assert.Equal("0", form.Controls("txtbEEPROM_Read").Text)
        End Using
    End Sub
End Class
