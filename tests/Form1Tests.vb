<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Run by test.sh, which starts the stand-ins: the cable and control units 01 and 17 at ECU_PORT,
'and a port whose far end never answers at SILENT_PORT.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Both ports come from the environment. An unset variable leaves Nothing here, and the
    ''' constructor then saves Nothing as the port.
    ''' </summary>
    Private ReadOnly EcuPort As String = Environment.GetEnvironmentVariable("ECU_PORT")
    Private ReadOnly SilentPort As String = Environment.GetEnvironmentVariable("SILENT_PORT")
    ''' <summary>
    ''' xUnit creates a new instance of this class for each fact and calls Dispose after it, so
    ''' every test starts with a fresh Form1.
    ''' </summary>
    Private ReadOnly form As New Form1()
    ''' <summary>
    ''' OnDropDownClosed is protected, so reflection calls it to raise DropDownClosed as if the user
    ''' had closed the list. Setting SelectedItem alone does not raise that event, and the form
    ''' enables Verbinden in reaction to it.
    ''' </summary>
    Private ReadOnly dropDownClosed As Reflection.MethodInfo = GetType(ToolStripComboBox).GetMethod("OnDropDownClosed", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

    ''' <summary>
    ''' Resets all six settings the tests change, because My.Settings is shared by the whole
    ''' process. With test parallelization turned off for the assembly, no test sees another test's
    ''' values while it runs.
    ''' </summary>
    Public Sub New()
        QuameTia.My.Settings.ComPort = EcuPort
        QuameTia.My.Settings.SelectedECU = ""
        QuameTia.My.Settings.IBT = 0
        QuameTia.My.Settings.BDT = 0
        QuameTia.My.Settings.Baudrate = 0
        QuameTia.My.Settings.AudioSignal = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    'Once a form of the named type shows (a dialog, or the program's main form), runs action on
    'it on its own thread.
    Private Sub OnForm(Of T As Form)(action As Action(Of T), Optional typeName As String = Nothing)
        ' The action must be queued before the modal call that opens the form, because that call
        ' blocks. This WinForms timer ticks inside that modal message loop every 100 ms until the
        ' form appears.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Only visible forms count. typeName narrows the match when T
                                   ' is the base Form, as for the message box, whose type is not
                                   ' referenced here.
                                   Dim shown = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible AndAlso (typeName Is Nothing OrElse f.GetType().Name = typeName))
                                   If shown Is Nothing Then Return
                                   timer.Stop()
                                   ' Invoke runs the action on the form's thread. Once the action
                                   ' closes the form, the modal call that opened it returns.
                                   shown.Invoke(Sub() action(shown))
                               End Sub
        timer.Start()
    End Sub

    'Presses Verbinden and returns the text of the message box that the connect job shows.
    Private Function Verbinden(port As String, unit As String) As String
        Dim message As String = Nothing
        form.Show()
        form.ToolStripComboBox1.SelectedItem = port
        form.ToolStripComboBox2.SelectedItem = unit
        dropDownClosed.Invoke(form.ToolStripComboBox2, {EventArgs.Empty})
        OnForm(Of Form)(Sub(box)
                            ' msgbox_text is read by reflection as a non-public instance field of
                            ' the message box form.
                            message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                            box.Close()
                        End Sub, "MessageBoxForm")
        ' By the asserts that follow, PerformClick returns only after the message box has been
        ' closed, with the button visible again and the status reset to "Keine Verbindung".
        form.ToolStripButton1.PerformClick()
        Assert.True(form.ToolStripButton1.Visible)
        Assert.Equal("Keine Verbindung", form.ToolStripStatusLabel1.Text)
        Return message
    End Function

    <Fact>
    Public Sub StartFillsBothListsAndChoosesTheSavedOnes()
        ' The saved unit is set first, and ComPort is EcuPort from the constructor, so loading
        ' must select both saved entries. Application.Run returns once the queued action closes
        ' the main form.
        QuameTia.My.Settings.SelectedECU = "17 Schalttafeleinsatz"
        Dim units As List(Of String) = Nothing, unit As String = Nothing, port As String = Nothing, verbindenEnabled As Boolean
        OnForm(Of Form1)(Sub(main)
                             units = main.ToolStripComboBox2.Items.Cast(Of String).ToList()
                             unit = main.ToolStripComboBox2.SelectedItem
                             port = main.ToolStripComboBox1.SelectedItem
                             verbindenEnabled = main.ToolStripButton1.Enabled
                             main.Close()
                         End Sub)
        QuameTia.My.Application.Run({})

        Assert.Equal("Bitte Auswahl treffen", units(0))
        Assert.Contains("01 Motorelektronik", units)
        Assert.DoesNotContain(units, Function(u) u.Contains("//") OrElse u.Trim() = "")
        Assert.Equal("17 Schalttafeleinsatz", unit)
        Assert.Equal(EcuPort, port)
        Assert.True(verbindenEnabled)
    End Sub

    <Fact>
    Public Sub VerbindenIsEnabledOnlyForAControlUnit()
        ' With SelectedECU empty, the fresh form leaves Verbinden disabled. Index 1 is a control
        ' unit, and index 0 is the placeholder "Bitte Auswahl treffen".
        form.Show()
        Assert.False(form.ToolStripButton1.Enabled)

        form.ToolStripComboBox2.SelectedIndex = 1
        dropDownClosed.Invoke(form.ToolStripComboBox2, {EventArgs.Empty})
        Assert.True(form.ToolStripButton1.Enabled)

        form.ToolStripComboBox2.SelectedIndex = 0
        dropDownClosed.Invoke(form.ToolStripComboBox2, {EventArgs.Empty})
        Assert.False(form.ToolStripButton1.Enabled)
    End Sub

    <Fact>
    Public Sub EinstellungenOkStoresTheValuesAndAbbrechenKeepsThem()
        ' IBT 5 is saved before opening, so the value the dialog loads can be checked against it.
        QuameTia.My.Settings.IBT = 5
        QuameTia.My.Settings.BDT = 20
        form.Show()
        Dim shownIBT As Decimal
        OnForm(Of SettingsForm)(Sub(dialog)
                                   shownIBT = dialog.NumericUpDownIBT.Value
                                   dialog.ComboBoxBaudrate.SelectedIndex = 5
                                   dialog.NumericUpDownIBT.Value = 10
                                   dialog.NumericUpDownBDT.Value = 30
                                   dialog.CheckBoxAudioSignal.Checked = True
                                   dialog.OK_Button.PerformClick()
                               End Sub)
        ' The menu click opens the dialog modally and returns after the queued action has pressed
        ' OK.
        form.EinstellungenToolStripMenuItem.PerformClick()
        Assert.Equal(5D, shownIBT)
        Assert.Equal({5, 10, 30}, {QuameTia.My.Settings.Baudrate, QuameTia.My.Settings.IBT, QuameTia.My.Settings.BDT})
        Assert.True(QuameTia.My.Settings.AudioSignal)
        ' The status label joins IBT and BDT with ⁞ after OK: 10 and 30 give 10⁞30.
        Assert.Equal("10⁞30", form.ToolStripStatusLabel13.Text)

        OnForm(Of SettingsForm)(Sub(dialog)
                                   shownIBT = dialog.NumericUpDownIBT.Value
                                   dialog.NumericUpDownIBT.Value = 99
                                   dialog.Cancel_Button.PerformClick()
                               End Sub)
        form.EinstellungenToolStripMenuItem.PerformClick()
        ' The dialog loaded 10, the value saved by OK. After Cancel, the typed 99 is dropped and
        ' the label keeps 10⁞30.
        Assert.Equal(10D, shownIBT)
        Assert.Equal(10, QuameTia.My.Settings.IBT)
        Assert.Equal("10⁞30", form.ToolStripStatusLabel13.Text)
    End Sub

    <Fact>
    Public Sub InfoOpensTheAboutBox()
        form.Show()
        Dim title As String = Nothing, version As String = Nothing
        OnForm(Of AboutBox1)(Sub(about)
                                title = about.Text
                                version = about.LabelVersion.Text
                                about.OKButton.PerformClick()
                            End Sub)
        form.InfoToolStripMenuItem1.PerformClick()
        ' Title and version come from the assembly attributes, here QuameTia and 1.0.0.0.
        Assert.Equal("Info QuameTia", title)
        Assert.Equal("Version 1.0.0.0", version)
    End Sub

    <Fact>
    Public Sub BeendenClosesTheWindow()
        form.Show()
        form.BeendenToolStripMenuItem1.PerformClick()
        ' Closing a form that was shown with Show disposes it, so IsDisposed proves that Beenden
        ' closed the window.
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub VerbindenWakesTheControlUnitAndShowsItsSyncByte()
        ' ComPort is cleared first, so the check afterwards shows that Verbinden saved both the
        ' port and the chosen unit.
        QuameTia.My.Settings.ComPort = ""
        ' Unit 01 answers with the sync byte, which the form reports in hexadecimal as 0x55.
        Assert.Equal("0x55", Verbinden(EcuPort, "01 Motorelektronik"))
        Assert.Equal(EcuPort, QuameTia.My.Settings.ComPort)
        Assert.Equal("01 Motorelektronik", QuameTia.My.Settings.SelectedECU)
    End Sub

    <Fact>
    Public Sub VerbindenReportsAPortWithoutCableOrDevice()
        Assert.Equal("No response from COM-Port", Verbinden(SilentPort, "01 Motorelektronik"))
        'a port that is gone since the list was filled
        form.ToolStripComboBox1.Items.Add(EcuPort & "-unplugged")
        ' The added name is in the list but names no existing port, so opening it fails.
        Assert.StartsWith("No connection to COM-Port possible.", Verbinden(EcuPort & "-unplugged", "01 Motorelektronik"))
        'a computer without serial ports
        form.ToolStripComboBox1.Items.Clear()
        ' Nothing as the port models an empty port list, and the message must still say no
        ' connection was possible.
        Assert.StartsWith("No connection to COM-Port possible.", Verbinden(Nothing, "01 Motorelektronik"))
    End Sub

    <Fact>
    Public Sub VerbindenGivesUpOnAControlUnitThatDoesNotAnswer()
        ' Address 02 is not one the far end at ECU_PORT answers to, so no sync byte arrives and
        ' the job reports a timeout.
        Assert.Contains("timed out", Verbinden(EcuPort, "02 Getriebeelektronik"))
    End Sub
End Class
