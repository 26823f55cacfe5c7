' Drives a serial adapter to wake an OBD2 control unit by sending an address byte slowly, bit by
' bit, and then shows the unit's first reply byte. The form fills its combo boxes from the
' system's port list and an embedded unit list. The connect button hands the attempt to a
' BackgroundWorker and pumps UI messages until the attempt ends. The worker opens the port and
' checks that the adapter answers a probe line. It then toggles break, RTS and DTR, timing each
' step with WarteTimer, which waits for a multimedia timer callback to set a shared flag.
' DefaultAnzeige restores the controls and closes the port after every attempt.
Imports System.IO.Ports
Imports System.IO
Imports System.Threading
Imports System.Media

Public Class Form1
    'Define Variables
    Dim verbunden = False                       'OBD2 Verbindung aktiv?
    Dim SerialInputData As String = ""          'Beinhaltet die Antwort der ECU

    Public Event DataReceived As SerialDataReceivedEventHandler
    Private ECU As EcuStructure
    Dim EcuData(1) As String

    Public Structure EcuStructure
        Public typnummer As String
        Public bezeichner As String
        Public zusatz1 As String
        Public CID As Integer
        Public SWC As Integer
        Public WSC As Integer
        Public EXT As Integer
        Public IMP As Integer
        Public zusatz2 As String
    End Structure

    ''' <summary>
    ''' The delegate has the same signature as WriteText, which simply assigns the label's text, so
    ''' it can wrap that method.
    ''' </summary>
    Public Delegate Sub WriteTextDelegate(Target As Label, Text As String)

    Public Sub WriteText(Target As Label, Text As String)
        Target.Text = Text
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and touches form controls directly, which Form1_Load permits.
    ''' Every path out of this method, early return or not, ends in DefaultAnzeige.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        'Versuche den Comport zu öffnen
        Try
            SerialPort1.Open()
        Catch ex As Exception
            ' Plays only if the AudioSignal setting is on, since Tonausgabe checks it.
            Tonausgabe(Media.SystemSounds.Exclamation)
            MsgBox("No connection to COM-Port possible. " & vbNewLine &
                   "Can not open Port.",
                   MsgBoxStyle.Critical, "Error")
            DefaultAnzeige()
            Return
        End Try

        'Arbeitswert der Baudrate ist 10400 Bd
        '10400 Bd Init Attempt #1
        Try
            SerialPort1.ReadTimeout = 2000
            SerialPort1.WriteTimeout = 2000

            ' Sends "A" followed by the port's NewLine, which the click handler sets to CR, and
            ' waits up to 2 s for a CR-terminated line. The reply's content is ignored; only a
            ' timeout aborts. Any other exception is swallowed and initialisation continues.
            SerialPort1.DiscardInBuffer()
            SerialPort1.WriteLine("A")
            SerialPort1.ReadLine()
        Catch ex As System.TimeoutException
            SerialPort1.Close()
            MsgBox("No response from COM-Port", MsgBoxStyle.Exclamation, "Error")
            DefaultAnzeige()
            Return
        Catch ex As Exception
        End Try

        '10400 Bd Init Attempt #2
        Try
            SerialPort1.ReadTimeout = 10000
            SerialPort1.WriteTimeout = 10000

            ' The first three characters of the entry are parsed as a decimal Integer; a
            ' non-numeric prefix raises FormatException, which the general Catch below reports
            ' before anything is sent.
            Dim adrhex As Integer = Convert.ToInt32(Microsoft.VisualBasic.Left(ToolStripComboBox2.SelectedItem, 3))
            Dim adrparscheck As Integer = 0

            ' The port is switched to 10400 Bd before the slow address is sent, so it is already
            ' at that rate when the reply arrives.
            SerialPort1.BaudRate = 10400                    'Baudrate einstellen
            SerialPort1.DtrEnable = False
            SerialPort1.RtsEnable = True
            ' While BreakState is True the transmit line is held at the space (0) level; False
            ' returns it to the idle mark (1) level. The sequence is 200 ms low, 2600 ms idle,
            ' then 200 ms low as the start bit.
            SerialPort1.BreakState = True                   'Start-Bit setzen
            WarteTimer(200)                                 'Warte ca. 200 ms

            SerialPort1.DtrEnable = True
            SerialPort1.RtsEnable = False
            SerialPort1.BreakState = False
            WarteTimer(2600)                                'Warte ca. 2600 ms

            SerialPort1.DtrEnable = False
            SerialPort1.RtsEnable = True
            SerialPort1.BreakState = True                   'Stop-Bit setzen
            WarteTimer(200)                                 'Warte ca. 200 ms

            ' Each bit lasts 200 ms, so 5 bits go out per second, least significant bit first.
            ' Shifting left by 7 - i moves bit i into the position that &H80 tests. Example:
            ' adrhex = 51 (&H33) sends 1,1,0,0,1,1,0,0 and counts four ones. The parity step after
            ' the loop then sends 1, so the total number of ones always comes out odd.
            For i As Integer = 0 To 7                       '8 Bit übertragen
                If ((adrhex << (7 - i)) And &H80) = &H80 Then 'aktuelles Bit ist nicht 0
                    'Bit = 1
                    adrparscheck += 1
                    SerialPort1.RtsEnable = False
                    SerialPort1.BreakState = False
                    WarteTimer(200)
                Else
                    'Bit = 0
                    SerialPort1.RtsEnable = True
                    SerialPort1.BreakState = True
                    WarteTimer(200)
                End If
            Next

            'determine parity bit
            If (adrparscheck Mod 2) = 0 Then
                'parity is even, send 1
                SerialPort1.RtsEnable = False
                SerialPort1.BreakState = False
                WarteTimer(200)
            Else
                'parity is uneven, send 0
                SerialPort1.RtsEnable = True
                SerialPort1.BreakState = True
                WarteTimer(200)
            End If

            'send stop bit
            SerialPort1.DtrEnable = True
            SerialPort1.RtsEnable = False
            SerialPort1.BreakState = False
            WarteTimer(200)
            ' Drops whatever arrived during the toggling, so the first byte read comes after the
            ' stop bit.
            SerialPort1.DiscardInBuffer()

            ' This value is also the limit of the manual polling loop below, which throws
            ' TimeoutException into the same handler once 80 s pass with no byte.
            SerialPort1.ReadTimeout = 80000
            'catch answer
            Dim antwortzeit As Stopwatch = Stopwatch.StartNew()
            While SerialPort1.BytesToRead = 0
                If antwortzeit.ElapsedMilliseconds > SerialPort1.ReadTimeout Then Throw New TimeoutException()
                Application.DoEvents()
            End While
            ' Reads a single character as its code. For example, 85 is shown as "0x55".
            Dim ecuantwb As Integer = SerialPort1.ReadChar
            MsgBox("0x" & Hex(ecuantwb))
        Catch ex As System.TimeoutException
            SerialPort1.Close()
            ' Err.Number and Err.Description reflect the exception just caught.
            MsgBox("Error " & Err.Number & ": " & vbNewLine & Err.Description & vbNewLine & "occured", MsgBoxStyle.Exclamation, "Error")
            DefaultAnzeige()

        Catch ex As Exception
            ' Other errors are only reported here; the port is closed and the display reset right
            ' after the Try block.
            MsgBox("Error " & Err.Number & ": " & vbNewLine & Err.Description & vbNewLine & "occured", MsgBoxStyle.Exclamation, "Error")
        End Try

        SerialPort1.Close()
        DefaultAnzeige()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Turning off the cross-thread check lets the DoWork handler call DefaultAnzeige and
        ' change controls without an InvalidOperationException.
        Control.CheckForIllegalCrossThreadCalls = False

        DefaultAnzeige()
        ' Closing at startup ignores any error, such as when the port was never opened.
        Try
            SerialPort1.DiscardInBuffer()
            SerialPort1.Close()
        Catch ex As Exception

        End Try

        Me.Text = My.Application.Info.AssemblyName

        ComListeLaden()

        ToolStripComboBox2.Items.Clear()
        ToolStripComboBox2.Items.Add("Bitte Auswahl treffen")
        ' Lines containing "//" and lines that are blank after trimming are removed. Mid(…, 2)
        ' then drops the first character of each remaining line before it is added after the
        ' placeholder entry.
        Dim sList As List(Of String) = My.Resources.de_steuergeraete.Split(vbCrLf).ToList
        sList.RemoveAll(Function(s1) s1.Contains("//"))
        sList.RemoveAll(Function(s1) s1.Trim = "")

        For X As Integer = 0 To sList.Count - 1
            ToolStripComboBox2.Items.Add(Mid(sList(X), 2))
        Next

        ' A saved unit is reselected and connecting is allowed at once; otherwise the placeholder
        ' at index 0 stays and the connect button is disabled.
        If My.Settings.SelectedECU <> "" Then
            ToolStripComboBox2.SelectedItem = My.Settings.SelectedECU
            ToolStripButton1.Enabled = True
        Else
            ToolStripComboBox2.SelectedIndex = 0
            ToolStripButton1.Enabled = False
        End If

    End Sub

    Public Sub ComListeLaden()
        'Tool-Strip Liste der COM-Ports füllen
        Dim portNames() As String
        portNames = SerialPort.GetPortNames

        ToolStripComboBox1.Items.Clear()


        For Each Portname As String In portNames
            ToolStripComboBox1.Items.Add(Portname)
        Next
        If ToolStripComboBox1.Items.Count > 0 Then
            ToolStripComboBox1.SelectedIndex = 0
        End If
        ' The first port is selected first, then the port saved from the last connection is tried.
        ToolStripComboBox1.SelectedItem = My.Settings.ComPort

    End Sub

    Public Sub Tonausgabe(modus As Media.SystemSound)
        If (My.Settings.AudioSignal = True) Then
            My.Computer.Audio.PlaySystemSound(modus)
        End If
    End Sub

    Private Sub InfoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles InfoToolStripMenuItem1.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub BeendenToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BeendenToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub EinstellungenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EinstellungenToolStripMenuItem.Click
        SettingsForm.ShowDialog()
        ' Refreshes the status display after the dialog, since IBT and BDT may have changed there.
        ToolStripStatusLabel13.Text = My.Settings.IBT & "⁞" & My.Settings.BDT
    End Sub

    Private Sub ToolStripComboBox2_DropDownClosed(sender As Object, e As EventArgs) Handles ToolStripComboBox2.DropDownClosed
        TabControl1.Focus()
        ' Index 0 is the "Bitte Auswahl treffen" placeholder, so it cannot be used to connect.
        If (ToolStripComboBox2.SelectedIndex = 0) Then
            ToolStripButton1.Enabled = False
        Else
            ToolStripButton1.Enabled = True
        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        If ToolStripComboBox1.SelectedItem Is Nothing Then
            MsgBox("No connection to COM-Port possible. " & vbNewLine &
                   "No COM-Port selected.",
                   MsgBoxStyle.Critical, "Error")
            Return
        End If
        ToolStripStatusLabel1.Text = "Verbindungsversuch..."
        ToolStripStatusLabel1.BackColor = Color.Gold
        ToolStripStatusLabel1.ForeColor = Color.Black
        ToolStripButton2.Visible = True
        ToolStripButton2.Enabled = False
        ToolStripButton1.Visible = False
        ToolStripComboBox1.Enabled = False
        ToolStripComboBox2.Enabled = False
        ToolStripDropDownButton1.Enabled = False
        EinstellungenToolStripMenuItem.Enabled = False
        TabControl1.Enabled = False
        TabControl1.SelectedTab = TabPage1
        Me.Cursor = Cursors.WaitCursor
        ToolStripProgressBar1.Visible = True
        ToolStripStatusLabel8.Visible = False
        ' The port and unit are saved to settings before the attempt, so they are restored on the
        ' next start even if the attempt fails.
        SerialPort1.PortName = ToolStripComboBox1.SelectedItem
        My.Settings.ComPort = ToolStripComboBox1.SelectedItem
        My.Settings.SelectedECU = ToolStripComboBox2.SelectedItem
        SerialPort1.NewLine = vbCr
        SerialPort1.ReadTimeout = 1000
        SerialPort1.WriteTimeout = 1000
        Refresh()
        Application.DoEvents()

        BackgroundWorker1.RunWorkerAsync()

        ' The handler does not return until the worker finishes. Pumping messages keeps the form
        ' painting and responding in the meantime.
        While BackgroundWorker1.IsBusy
            Application.DoEvents()
        End While
    End Sub

    Public Sub DefaultAnzeige()
        ToolStripButton2.Visible = False
        ToolStripButton1.Visible = True
        ToolStripComboBox1.Enabled = True
        ToolStripComboBox2.Enabled = True
        ToolStripDropDownButton1.Enabled = True
        EinstellungenToolStripMenuItem.Enabled = True
        ToolStripButton1.Enabled = True
        TabControl1.Enabled = True
        Me.Cursor = Cursors.Default
        ToolStripStatusLabel1.Text = "Keine Verbindung"
        ToolStripStatusLabel1.BackColor = Color.IndianRed
        ToolStripStatusLabel1.ForeColor = Color.White
        ToolStripStatusLabel2.Text = ""
        ToolStripStatusLabel3.Text = ""
        ToolStripStatusLabel7.Text = ""
        ToolStripStatusLabel8.Text = ""
        ToolStripStatusLabel11.Text = ""
        ToolStripStatusLabel13.Text = ""
        ToolStripProgressBar1.Visible = False
        ToolStripStatusLabel8.Visible = True

        ToolStripStatusLabel13.Text = My.Settings.IBT & "⁞" & My.Settings.BDT

        'Falls in den Einstellungen eine (andere, als auto) Baudrate gesetzt, zeige sie an.
        ToolStripStatusLabel3.Font = New Font(ToolStripStatusLabel3.Font, FontStyle.Bold)
        ToolStripStatusLabel3.ForeColor = Color.Red

        ' Baudrate values 1 to 5 are shown in bold red. Any other value, including 0, falls to
        ' Case Else, which undoes the bold red style and shows "Auto".
        Select Case My.Settings.Baudrate
            Case 1
                ToolStripStatusLabel3.Text = "1.200 Bd"
            Case 2
                ToolStripStatusLabel3.Text = "2.400 Bd"
            Case 3
                ToolStripStatusLabel3.Text = "4.800 Bd"
            Case 4
                ToolStripStatusLabel3.Text = "9.600 Bd"
            Case 5
                ToolStripStatusLabel3.Text = "10.400 Bd"
            Case Else 'Auto-Detect
                ToolStripStatusLabel3.Font = New Font(ToolStripStatusLabel3.Font, FontStyle.Regular)
                ToolStripStatusLabel3.ForeColor = SystemColors.ControlText
                ToolStripStatusLabel3.Text = "Auto"
        End Select

        ' Errors are ignored, so resetting also works when the port is already closed.
        Try
            SerialPort1.DiscardInBuffer()
            SerialPort1.Close()
        Catch ex As Exception
        End Try

    End Sub

    'Declares to create a timer
    Public Declare Function timeKillEvent Lib "winmm.dll" (ByVal uID As Integer) As Integer
    ''' <summary>
    ''' Wraps winmm.dll's timeSetEvent and timeKillEvent. WarteTimer starts a periodic timer with
    ''' them, and TimerProc stops it on the first tick.
    ''' </summary>
    Public Declare Function timeSetEvent Lib "winmm.dll" (ByVal uDelay As Integer, ByVal uResolution As Integer, ByVal lpFunction As [Delegate], ByVal dwUser As Integer, ByVal uFlags As Integer) As Integer

    Public Delegate Function MyDelegateCallBack(ByVal uID As Integer, ByVal uMsg As Integer, ByVal dwUser As Integer, ByVal dw1 As Integer, ByVal dw2 As Integer) As Integer

    Public Const TIME_ONESHOT = 0
    Public Const TIME_PERIODIC = 1
    Public Const TIME_CALLBACK_EVENT_PULSE = &H20
    Public Const TIME_CALLBACK_EVENT_SET = &H10
    Public Const TIME_CALLBACK_FUNCTION = &H0

    ''' <summary>
    ''' The delegate is held in a field so it stays reachable for as long as the native timer may
    ''' call it.
    ''' </summary>
    Public del1 As MyDelegateCallBack = New MyDelegateCallBack(AddressOf TimerProc)
    Public MMTimerID1 As Integer
    ''' <summary>
    ''' Shared between WarteTimer's waiting loop and TimerProc, which runs on the timer's own
    ''' thread.
    ''' </summary>
    Private Shared TimerExitFlag As Boolean = False


    ''' <summary>
    ''' zeit is in milliseconds. The caller is blocked with message pumping until the callback fires
    ''' once, so each call lasts about zeit ms.
    ''' </summary>
    Private Sub WarteTimer(zeit As Integer)
        TimerExitFlag = False
        ' Resolution 0 asks for the finest timing; TIME_PERIODIC makes the timer repeat until
        ' TimerProc kills it.
        MMTimerID1 = timeSetEvent(zeit, 0, del1, 0, TIME_PERIODIC)

        'Since the timer's callback is not running on the application's thread, this code
        'will block until TimerExitFlag is set to true by the timer's callback function.
        While Not TimerExitFlag
            System.Windows.Forms.Application.DoEvents()
        End While
    End Sub

    ''' <summary>
    ''' Sets the flag that releases WarteTimer, then kills the periodic timer after its first tick
    ''' and clears the stored ID, so each WarteTimer call waits for one tick only.
    ''' </summary>
    Public Function TimerProc(ByVal uID As Integer,
                              ByVal uMsg As Integer,
                              ByVal dwUser As Integer,
                              ByVal dw1 As Integer, ByVal dw2 As Integer) As Integer

        TimerExitFlag = True
        timeKillEvent(MMTimerID1) 'kill the timer here
        MMTimerID1 = 0
        Return 0
    End Function

End Class
