''' <summary>
''' Edits the saved settings in a dialog. Each time the dialog becomes visible, it loads the baud
''' rate index, IBT, BDT and audio flag from My.Settings. OK writes the controls back and closes.
''' Cancel closes without writing.
''' </summary>
Public Class SettingsForm

    Private Sub SettingsForm_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        'Bei jedem Öffnen die aktuellen Einstellungen anzeigen
        If Not Visible Then Return
        ' The baud rate is saved as the list index, not as the rate itself.
        ComboBoxBaudrate.SelectedIndex = My.Settings.Baudrate
        NumericUpDownIBT.Value = My.Settings.IBT
        NumericUpDownBDT.Value = My.Settings.BDT
        CheckBoxAudioSignal.Checked = My.Settings.AudioSignal
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        My.Settings.Baudrate = ComboBoxBaudrate.SelectedIndex
        My.Settings.IBT = NumericUpDownIBT.Value
        My.Settings.BDT = NumericUpDownBDT.Value
        My.Settings.AudioSignal = CheckBoxAudioSignal.Checked
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
