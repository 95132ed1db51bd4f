<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub 'Dispose

    Private components As System.ComponentModel.IContainer

    Private WithEvents txtbEEPROM_Read As System.Windows.Forms.TextBox
    Private WithEvents txtbEEPROM_Write As System.Windows.Forms.TextBox
    Private WithEvents txtbEEPROM_Index As System.Windows.Forms.TextBox
    Private WithEvents btnEEPROM_Read As System.Windows.Forms.Button
    Private WithEvents btnEEPROM_Write As System.Windows.Forms.Button
    Private WithEvents label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' This method is required for Windows Forms designer support.
    ''' Do not change the method contents inside the source code editor. The Forms designer might
    ''' not be able to load this method if it was changed manually.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtbEEPROM_Read = New System.Windows.Forms.TextBox
        Me.txtbEEPROM_Write = New System.Windows.Forms.TextBox
        Me.txtbEEPROM_Index = New System.Windows.Forms.TextBox
        Me.btnEEPROM_Read = New System.Windows.Forms.Button
        Me.btnEEPROM_Write = New System.Windows.Forms.Button
        Me.label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtbEEPROM_Read
        '
        Me.txtbEEPROM_Read.Location = New System.Drawing.Point(141, 137)
        Me.txtbEEPROM_Read.Name = "txtbEEPROM_Read"
        Me.txtbEEPROM_Read.Size = New System.Drawing.Size(96, 23)
        Me.txtbEEPROM_Read.TabIndex = 11
        Me.txtbEEPROM_Read.Text = "0"
        '
        'txtbEEPROM_Write
        '
        Me.txtbEEPROM_Write.Location = New System.Drawing.Point(141, 85)
        Me.txtbEEPROM_Write.Name = "txtbEEPROM_Write"
        Me.txtbEEPROM_Write.Size = New System.Drawing.Size(96, 23)
        Me.txtbEEPROM_Write.TabIndex = 10
        Me.txtbEEPROM_Write.Text = "0"
        '
        'txtbEEPROM_Index
        '
        Me.txtbEEPROM_Index.Location = New System.Drawing.Point(141, 47)
        Me.txtbEEPROM_Index.Name = "txtbEEPROM_Index"
        Me.txtbEEPROM_Index.Size = New System.Drawing.Size(96, 23)
        Me.txtbEEPROM_Index.TabIndex = 9
        Me.txtbEEPROM_Index.Text = "0"
        '
        'btnEEPROM_Read
        '
        Me.btnEEPROM_Read.Location = New System.Drawing.Point(29, 137)
        Me.btnEEPROM_Read.Name = "btnEEPROM_Read"
        Me.btnEEPROM_Read.Size = New System.Drawing.Size(88, 31)
        Me.btnEEPROM_Read.TabIndex = 8
        Me.btnEEPROM_Read.Text = "Read"
        '
        'btnEEPROM_Write
        '
        Me.btnEEPROM_Write.Location = New System.Drawing.Point(29, 85)
        Me.btnEEPROM_Write.Name = "btnEEPROM_Write"
        Me.btnEEPROM_Write.Size = New System.Drawing.Size(88, 31)
        Me.btnEEPROM_Write.TabIndex = 7
        Me.btnEEPROM_Write.Text = "Write"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(29, 47)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(95, 23)
        Me.label1.Text = "Index(0~16K)"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(275, 217)
        Me.Controls.Add(Me.txtbEEPROM_Read)
        Me.Controls.Add(Me.txtbEEPROM_Write)
        Me.Controls.Add(Me.txtbEEPROM_Index)
        Me.Controls.Add(Me.btnEEPROM_Read)
        Me.Controls.Add(Me.btnEEPROM_Write)
        Me.Controls.Add(Me.label1)
        Me.Name = "Form1"
        Me.Text = "EEPROM"
        Me.ResumeLayout(False)

    End Sub 'InitializeComponent

End Class
