<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SettingsForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxBaudrate = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDownIBT = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDownBDT = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxAudioSignal = New System.Windows.Forms.CheckBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        CType(Me.NumericUpDownIBT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownBDT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Baudrate:"
        '
        'ComboBoxBaudrate
        '
        Me.ComboBoxBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBaudrate.Items.AddRange(New Object() {"Auto", "1.200 Bd", "2.400 Bd", "4.800 Bd", "9.600 Bd", "10.400 Bd"})
        Me.ComboBoxBaudrate.Location = New System.Drawing.Point(160, 12)
        Me.ComboBoxBaudrate.Name = "ComboBoxBaudrate"
        Me.ComboBoxBaudrate.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxBaudrate.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "InterByteTime (ms):"
        '
        'NumericUpDownIBT
        '
        Me.NumericUpDownIBT.Location = New System.Drawing.Point(160, 41)
        Me.NumericUpDownIBT.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDownIBT.Name = "NumericUpDownIBT"
        Me.NumericUpDownIBT.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDownIBT.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "BlockDelayTime (ms):"
        '
        'NumericUpDownBDT
        '
        Me.NumericUpDownBDT.Location = New System.Drawing.Point(160, 69)
        Me.NumericUpDownBDT.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDownBDT.Name = "NumericUpDownBDT"
        Me.NumericUpDownBDT.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDownBDT.TabIndex = 5
        '
        'CheckBoxAudioSignal
        '
        Me.CheckBoxAudioSignal.AutoSize = True
        Me.CheckBoxAudioSignal.Location = New System.Drawing.Point(15, 99)
        Me.CheckBoxAudioSignal.Name = "CheckBoxAudioSignal"
        Me.CheckBoxAudioSignal.Size = New System.Drawing.Size(127, 17)
        Me.CheckBoxAudioSignal.TabIndex = 6
        Me.CheckBoxAudioSignal.Text = "Akustisches Signal"
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(104, 130)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 7
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(185, 130)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 8
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'SettingsForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(272, 165)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxBaudrate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NumericUpDownIBT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NumericUpDownBDT)
        Me.Controls.Add(Me.CheckBoxAudioSignal)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SettingsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Einstellungen"
        CType(Me.NumericUpDownIBT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownBDT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBoxBaudrate As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents NumericUpDownIBT As NumericUpDown
    Friend WithEvents Label3 As Label
    Friend WithEvents NumericUpDownBDT As NumericUpDown
    Friend WithEvents CheckBoxAudioSignal As CheckBox
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
End Class
