' Turns text lines arriving on a serial port into keystrokes for whatever other window is active,
' while logging every line in this form. Load restores the port, baud, handshake, lead and trail
' strings and the counter from saved settings; Start opens the port with the chosen settings and
' Stop closes it. Each DataReceived event is handed to the form's thread, where ProcessSerial
' builds lines in RdrLine across calls, logs them, and sends accepted lines wrapped in the lead
' and trail strings after ExpandStr has substituted their tokens. Port, baud and handshake are
' saved when the form closes; lead, trail and counter are saved only by the Save button.
Imports System.IO.Ports

Partial Friend Class ArwApp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Running number used by the {#} and {##} tokens in ExpandStr. It is loaded at startup and
    ''' saved by save_Click. As a Short it can hold at most 32767.
    ''' </summary>
    Public Counter As Short
    Dim appName As String
    Dim GettingTag As Boolean
    ''' <summary>
    ''' Holds the string from ReadExisting; ProcessSerial indexes it one character at a time.
    ''' </summary>
    Dim rdrInObj As Object
    ''' <summary>
    ''' Line being assembled. It persists between ProcessSerial calls because one read can end in
    ''' the middle of a line. It is cleared at each line feed and whenever Start is pressed.
    ''' </summary>
    Dim RdrLine As String
    Private comPortList() As String

    Private Declare Function WinHelp Lib "user32" Alias "WinHelpA" (ByVal hwnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As Integer) As Integer
    Private Declare Function MessageBeep Lib "user32" (ByVal wType As Integer) As Integer
    Const MB_ICONEXCLAMATION As Integer = 48
    Private Declare Function GetActiveWindow Lib "user32" () As IntPtr

    Enum TagType
        Unknown 'Or ,such as bar code label (such as registration requiring special handling)
        ISODelimited 'ISO with tilde usiong old -900 receiver (rather than -973 for special handling)
        ISOSpanish 'ISO with Spanish tag. ZWand, Dragon
        ISOFrench 'Photo id tag
        HexLong 'Hexadecimal (16 x) numbers from Dragon when in 4 digit mode
        ''' <summary>
        ''' The explicit 6 leaves 5 unassigned, so the members after it take 7, 8 and 9.
        ''' </summary>
        FECAVA = 6 'Fat with hex digits
        FECAVAAVID 'Otherwise fat
        AVID 'Extended format used for expanded tags (14 char) with even Fat hex digits (in Dragon 16 char extended format)
        Translated 'Keeps original hex tag and inserts back slash. (common in ZIP reader connection)
    End Enum

    Public Event DataReceived As SerialDataReceivedEventHandler

    ''' <summary>
    ''' Convert enumeration to a friendly string, using custom conversions
    ''' </summary>
    Protected Function Handshake2String(ByVal handshakeMode As Handshake) As String
        ' Load fills the handshake combo by looping from None (0) to RequestToSendXOnXOff (3)
        ' through this function. The combo index therefore equals the enum value, which
        ' StartReader relies on.
        Select Case handshakeMode
            Case IO.Ports.Handshake.XOnXOff
                Return "Xon/Xoff"
            Case IO.Ports.Handshake.RequestToSend
                Return "RTS"
            Case IO.Ports.Handshake.RequestToSendXOnXOff
                Return "RTSXonXoff"
            Case Else
                Return "None"
        End Select
    End Function

    ''' <summary>
    ''' Drops carriage returns, treats a line feed as the end of a line, and appends every other
    ''' character to RdrLine. Only a complete line is classified, logged and possibly typed.
    ''' </summary>
    Public Sub ProcessSerial()
        Dim rdrInChar As Char
        Dim CRLF As String
        Dim NewTagFound As Boolean
        Dim FirstCharIs As String
        Dim OldStart As Short

        CRLF = vbCrLf

        ' BytesToRead is checked again after each batch, so bytes that arrive during processing
        ' are handled in the same call.
        While SerialPort1.IsOpen AndAlso SerialPort1.BytesToRead>0
            rdrInObj = SerialPort1.ReadExisting()
            Dim i_char As Long
            i_char = 0
            ' The index starts at 0 because indexing rdrInObj uses the string's zero-based
            ' character positions.
            While i_char<Len(rdrInObj)
                rdrInChar = rdrInObj(i_char)
                i_char = i_char + 1
                Select Case rdrInChar
                    Case Chr(13)
                        'igore carriage return
                    Case Chr(10)
                        'Keep on going (this is the end of an input charater string)

                        'reader line is the working buffer here...
                        NewTagFound = False
                        'If readline is null then was lf only so use a blank

                        If Len(RdrLine) = 0 Then
                            RdrLine= " " 'Should only happen when not connected for low power
                        End If

                        ' An empty line has already become " ", so FirstCharIs always holds one
                        ' character and Asc never sees an empty string.
                        FirstCharIs = Strings.Left(RdrLine,1)
                        ' A blank line, a "Low Battery" message, a leading NUL or the
                        ' slash-prefixed status text is still logged, but it gets no lead or trail
                        ' and is never typed.
                        If FirstCharIs = " " Or Strings.Left(RdrLine,11) = "Low Battery" or Asc(FirstCharIs) = 0 or Strings.Left(RdrLine,5) = "AVID/" Then
                            NewTagFound = False 'This is not a valid tag type we recognize
                        Else
                            NewTagFound = True
                        End If

                        ' Caps the log near 32000 characters by cutting at the first CRLF found
                        ' from position 2000 onward. For example, with 32050 characters and a CRLF
                        ' at 2010, the text from character 2012 is kept. If no CRLF is found,
                        ' InStr gives 0 and only the first character is dropped.
                        If Len(viewraw.Text) > 32000 Then
                            OldStart= InStr(2000,viewraw.Text,CRLF,CompareMethod.Text)
                            viewraw.Text = Mid(viewraw.Text,OldStart + Len(CRLF))
                        End If
                        viewtag.Text = ""
                        If NewTagFound Then
                            viewtag.Text = RdrLine
                            ' The log shows the raw lead and trail text; token expansion happens
                            ' only for the keystrokes.
                            viewraw.AppendText(LeadStr.Text & RdrLine & TrailStr.Text & CRLF)
                        Else
                            viewraw.AppendText(RdrLine & CRLF)
                        End If

                        ' Places the caret at the newest line. Tabs_SelectedIndexChanged scrolls
                        ' to it when the log tab is shown.
                        viewraw.SelectionStart = Len(viewraw.Text) ' set the starting point to bottom of the text
                        ' GetActiveWindow only reports windows of the calling thread, so it
                        ' differs from Me.Handle whenever this form is not the active window,
                        ' including when another application has focus.
                        If NewTagFound = True And GetActiveWindow()<>Me.Handle Then
                            'Turn this application data into keystrokes if it's not this application that is active.
                            System.Windows.Forms.SendKeys.Send(ExpandStr(LeadStr.Text))
                            ' The tag is sent without expansion, but SendKeys still gives its own
                            ' meaning to characters such as + ^ % ~ and braces.
                            System.Windows.Forms.SendKeys.Send(RdrLine)
                            System.Windows.Forms.SendKeys.Send(ExpandStr(TrailStr.Text))
                        End If
                        RdrLine = ""
                    Case Else
                        RdrLine = RdrLine & rdrInChar
                End Select
            End While
        End While
    End Sub

    Private Sub SerialPort1_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        ' DataReceived is raised on a thread-pool thread, but ProcessSerial updates controls and
        ' calls SendKeys, so it is marshalled to the form's thread. BeginInvoke doesn't wait, because
        ' Close, run on the form's thread, waits for this thread to end.
        Me.BeginInvoke(New EventHandler(AddressOf ProcessSerial))
    End Sub

    Private Sub CounterBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CounterBtn.Click
        ' Shows Counter + 1, the value the next {#} expansion will produce.
        CounterDlg.CounterValue.Text = CStr(Counter + 1)
        Compatibility.VB6.ShowForm(CounterDlg, Compatibility.VB6.FormShowConstants.Modal, Me)
    End Sub

    ''' <summary>
    ''' The saved port is just the number after "COM". With the default of 2, COM2 is used if it is
    ''' listed; otherwise the first listed port is used; otherwise Start is disabled.
    ''' </summary>
    Private Sub ArwApp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim h As Short
        Dim TmpValue As String
        Dim TmpBaud As String
        appName = "AvidReaderWedge"

        'Grab list of serial ports and populate the Port combo box.
        comPortList = IO.Ports.SerialPort.GetPortNames()
        port.Items.AddRange(comPortList)
        ' Iterating the enum values 0 to 3 keeps each combo index equal to its Handshake value.
        For hs As IO.Ports.Handshake = IO.Ports.Handshake.None To IO.Ports.Handshake.RequestToSendXOnXOff
            handshake.Items.Add(Handshake2String(hs))
        Next hs

        With SerialPort1
            Try
                TmpValue = GetSetting(appName, "Startup", "port", 2)
                If port.Items.Contains("COM"& TmpValue) Then
                    .PortName = "COM"& TmpValue
                    .Close()
                ElseIf port.Items.Count > 0 Then
                    .PortName = CStr(port.Items(0)) 'if defined port not available, use first in list
                    .Close()
                Else
                    StartReader.Enabled = False
                    ' SerialPort rejects an empty PortName with an exception, so when no ports
                    ' exist control goes to the Catch and "Not Available" is shown.
                    .PortName = "" 'Port not available
                End If
            Catch ex As System.Exception
                portStatus.Text = "Not Available"
            Finally
                status.Text = "Not Active"

            End Try

            ' The saved value is the combo's SelectedIndex. FormClosed saves -1 when nothing is
            ' selected, which fails this range test and falls back to None.
            h = GetSetting(appName, "Startup", "handshake", 0)
            If h <0 Or h >4 Then
                .Handshake = IO.Ports.Handshake.None
            Else
                .Handshake = CType(h, Handshake)
            End If

            ' An empty saved baud, or one outside 0 to 19200, becomes 9600. For example, a saved
            ' 38400 is replaced with 9600.
            TmpBaud = GetSetting(appName, "Startup", "baud", (9600))
            If String.IsNullOrEmpty(TmpBaud) Then
                TmpBaud = 9600
            ElseIf CDbl(TmpBaud)<0 Or CDbl(TmpBaud) >19200 Then
                TmpBaud = 9600
            End If
            .BaudRate = CInt(TmpBaud)

            .Parity = Parity.None

            .DataBits = 8

            .StopBits = StopBits.One
            .DtrEnable = True

            .DiscardNull = False
            .RtsEnable = False
            ' A threshold of 1 raises DataReceived as soon as any byte arrives.
            .ReceivedBytesThreshold = 1
        End With

        'Load existing setup parameters
        port.Text = SerialPort1.PortName
        baud.Text = CStr(SerialPort1.BaudRate)
        handshake.Text = Handshake2String(SerialPort1.Handshake)
        LeadStr.Text = GetSetting(appName, "Startup", "leadstring", "")
        ' When nothing has been saved, the default trail "~" makes each typed tag end with Enter.
        TrailStr.Text = GetSetting(appName, "Startup", "trailstring", "~")

        Tabs.SelectedIndex = 0 'Start the tabs with the setup tab displayed    

        ' The string setting is converted implicitly to Short.
        Counter = GetSetting(appName, "Startup", "Counter", "0")
    End Sub

    ''' <summary>
    ''' The port is saved without its "COM" prefix, so "COM12" is stored as "12" and Load adds the
    ''' prefix back. Names shorter than four characters are stored as an empty string.
    ''' </summary>
    Private Sub ArwApp_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            SerialPort1.Close()
            status.Text = "Not Active"
        Catch ex As System.Exception
            portStatus.Text = "Not Available"
        End Try
        'Save setup information in Registry for restart usage
        If port.Text.Length >= 4 Then
            SaveSetting(appName, "Startup", "port", port.Text.Substring(3))
        Else
            SaveSetting(appName, "Startup", "port", "")
        End If
        SaveSetting(appName, "Startup", "baud", baud.Text)
        ' The saved index doubles as the Handshake value when Load reads it back.
        SaveSetting(appName, "Startup", "handshake", CStr(handshake.SelectedIndex))

    End Sub

    Private Sub GetHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GetHelp.Click
        ' Opens the guide from the application folder with its associated program.
        Process.Start(My.Application.Info.DirectoryPath &  "\AVIDReaderWedge_UserGuide.pdf")
    End Sub

    ''' <summary>
    ''' Runs when the list drops down, so ports connected since startup appear. The previous choice
    ''' is kept if it is still present; otherwise the first port is selected. With an empty list,
    ''' SelectedIndex = 0 throws and the Catch disables Start.
    ''' </summary>
    Private Sub port_Refresh(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles port.DropDown

        Dim portNameBuf As String
        'Save the currently selected port name
        portNameBuf = CStr(port.SelectedItem)

        'Grab list of serial ports and re-populate the Port combo box.
        comPortList = IO.Ports.SerialPort.GetPortNames()
        port.Items.Clear()
        port.Items.AddRange(comPortList)

        'Restore selected port or select the first if old item isn't in the new list.
        Try
            If port.Items.Contains(portNameBuf) Then
                port.SelectedItem = portNameBuf
            Else
                port.SelectedIndex = 0
            End If
        Catch ex As System.Exception
            portStatus.Text = "Not Available"
            status.Text = "Not Active"
            StartReader.Enabled = False
        End Try
    End Sub

    Private Sub port_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles port.SelectedIndexChanged
        portStatus.Text = ""
        Try
            ' If the selection is empty, CStr gives an empty name, the setter throws and the Catch
            ' marks the port not available.
            SerialPort1.PortName =CStr(port.SelectedItem)
            SerialPort1.Close()
            StartReader.Enabled = True
        Catch ex As System.Exception
            portStatus.Text = "Not Available"
            status.Text = "Not Active"
        End Try
    End Sub

    ''' <summary>
    ''' Only lead, trail and counter are stored here; port, baud and handshake are stored in
    ''' FormClosed.
    ''' </summary>
    Private Sub save_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles save.Click
        SaveSetting(appName, "Startup", "leadstring", LeadStr.Text)
        SaveSetting(appName, "Startup", "trailstring", TrailStr.Text)
        SaveSetting(appName, "Startup", "Counter", CStr(Counter))
    End Sub

    Private Sub StartReader_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StartReader.Click
        With SerialPort1
            Try
                ' The port is closed first because changing PortName on an open port throws.
                .Close()

                .ReceivedBytesThreshold = 1

                ' Uses the combo index as the enum value. An index of -1, or a baud that is not a
                ' number at the next line, throws and lands in the Catch.
                .Handshake = handshake.SelectedIndex
                .BaudRate = Convert.ToInt32(baud.Text)
                .Parity = Parity.None

                'Load initial communication parameters into this serial port.
                .DataBits = 8
                .StopBits = StopBits.One
                .PortName = CStr(port.SelectedItem)

                .DtrEnable = True

                .DiscardNull = False

                .RtsEnable = False

                .Open()

                'Flush the serial port.  We don't want any garbage left over in the serial port.
                .DiscardInBuffer()
                portStatus.Text = ""
                status.Text = "Active"
                port.Enabled = False
                baud.Enabled = False
                handshake.Enabled = False
                StopReader.Enabled = True
                StartReader.Enabled = False

            Catch ex As System.Exception
                portStatus.Text = "Not Available"
                status.Text = "Not Active"
            Finally
                ' Runs whether or not Open succeeded, so no partial line or old log text carries
                ' over into the new session.
                RdrLine = ""
                viewraw.Text = ""
                viewtag.Text = ""
            End Try

        End With
    End Sub
    ''' <summary>
    ''' Replaces {NOW} with the current date and time and replaces {#} with Counter after a single
    ''' increment. It then replaces {##} with Counter without incrementing. For example, with
    ''' Counter at 41, "{##}-{#}" becomes "42-42" because the increment happens before {##} is
    ''' handled. A string with only {##} never changes the counter.
    ''' </summary>
    Private Function ExpandStr(ByRef str As String) As Object
        Dim Pos As Object
        Dim NowStr As String
        ExpandStr = str

        NowStr = "{NOW}"
        Pos = InStr(1, ExpandStr, NowStr, CompareMethod.Binary)
        Dim sNow As Object
        ' Formatted once, so every {NOW} in one string gets the same timestamp.
        sNow = Compatibility.VB6.Format(Now)
        While Pos > 0
            ExpandStr = Mid(ExpandStr, 1, Pos-1) & sNow & Mid(ExpandStr, Pos + Len(NowStr))
            Pos = InStr(1, ExpandStr, NowStr, CompareMethod.Binary)
        End While

        NowStr = "{#}"
        ' InStr returns a position, and any nonzero position counts as True, so the counter rises
        ' once per call however many {#} tokens appear.
        If InStr(1, ExpandStr, NowStr, CompareMethod.Binary) Then Counter = Counter + 1

        sNow = Compatibility.VB6.Format(Counter)
        Pos = InStr(1, ExpandStr, NowStr, CompareMethod.Binary)
        While Pos > 0
            ExpandStr = Mid(ExpandStr, 1, Pos-1) & sNow & Mid(ExpandStr, Pos + Len(NowStr))
            Pos = InStr(1, ExpandStr, NowStr, CompareMethod.Binary)
        End While

        ' "{##}" does not contain "{#}" as a substring, so the earlier loop leaves it intact for
        ' this one.
        NowStr = "{##}"
        sNow = Compatibility.VB6.Format(Counter)
        Pos = InStr(1, ExpandStr, NowStr, CompareMethod.Binary)
        While Pos > 0
            ExpandStr = Mid(ExpandStr, 1, Pos-1) & sNow & Mid(ExpandStr, Pos + Len(NowStr))
            Pos = InStr(1, ExpandStr, NowStr, CompareMethod.Binary)
        End While

        Return ExpandStr
    End Function

    Private Sub StopReader_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StopReader.Click
        Try
            SerialPort1.Close()
        Catch ex As System.Exception
            portStatus.Text = "Not Available"
        Finally
            ' These resets run even if Close throws, so the settings controls always become
            ' editable again.
            StartReader.Enabled = True
            StopReader.Enabled = False
            status.Text = "Not Active"
            port.Enabled = True
            baud.Enabled = True
            handshake.Enabled = True
            portStatus.Text = ""
        End Try
    End Sub
    Private Sub Tabs_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Tabs.SelectedIndexChanged
        Static OldIndex As Short = Tabs.SelectedIndex

        If Tabs.SelectedIndex = 0 Then
            ToolTip1.SetToolTip(Tabs, "Define COM port settings for the reader")
        ElseIf Tabs.SelectedIndex = 1 Then
            ToolTip1.SetToolTip(Tabs, "Add keyboard actions when entering a tag")
        ElseIf Tabs.SelectedIndex = 2 Then
            ' Scrolls the log to the caret that ProcessSerial keeps at the end of the text.
            viewraw.ScrollToCaret()
            ToolTip1.SetToolTip(Tabs, "Check tag reading status")
        End If
        OldIndex = Tabs.SelectedIndex
    End Sub
    ''' <summary>
    ''' Classifies a tag by its length and characters. For input longer than 16 characters, the
    ''' length becomes the position of the first "@" minus one, and a missing "@" gives Unknown. For
    ''' example, "1234567890@xyz..." is judged as a 10-character tag.
    ''' </summary>
    Private Function GetTagType(ByRef sTag As String) As TagType
        Dim HexLetterFound As Boolean
        Dim i As Short
        Dim num As Short
        Dim TagLen As Short
        Dim TagDelimPos As Short

        TagLen = Len(sTag)
        GetTagType = TagType.Unknown
        ' assume bar tag type until overriden
        If TagLen>16 Then
            TagDelimPos = InStr(1, sTag, "@", CompareMethod.Binary)
            TagLen = TagDelimPos - 1
            If TagLen<0 Then
                GetTagType = TagType.Unknown
                Exit Function
            End If
        End If
        Select Case TagLen
            Case 16
                ' A dash at position 9 followed by seven digits at positions 10 to 16 gives
                ' Translated.
                If InStr(9, sTag, "-", CompareMethod.Binary) = 9 Then
                    For i = 10 To 16
                        num = Asc(Mid(sTag, i, 1))
                        ' &H30 is Asc("0") and &H39 is Asc("9"), so this accepts only decimal
                        ' digits.
                        If num <&H30 Or num >&H39 Then
                            GetTagType = TagType.Unknown
                            Exit Function
                        End If
                    Next
                    GetTagType = TagType.Translated
                ElseIf InStr(1, sTag, "AVID" & "*", CompareMethod.Binary) = 1 Then
                    ' This form needs "*" exactly at positions 9 and 13 and digits at positions 6
                    ' to 16 everywhere else.
                    If InStr(9, sTag, "*", CompareMethod.Binary)<>9 Or InStr(13, sTag, "*", CompareMethod.Binary)<>13 Then
                        GetTagType = TagType.Unknown
                        Exit Select
                    End If
                    For i = TagLen To 6 Step - 1
                        If i<>13 And i<>9 Then
                            num = Asc(Mid(sTag, i, 1))
                            If num <&H30 Or num >&H39 Then
                                GetTagType = TagType.Unknown
                                Exit Function
                            End If
                        End If
                    Next
                    GetTagType = TagType.AVID
                Else
                    For i = TagLen To 1 Step - 1
                        num = Asc(Mid(sTag, i, 1))
                        ' &H2E is "." and &H2A is "*". Sixteen digits with either separator give
                        ' ISODelimited; digits alone give ISOSpanish.
                        If (num <&H30 Or num >&H39) And num <> (&H2E) And num <> (&H2A) Then
                            GetTagType = TagType.Unknown
                            Exit Function
                        End If

                    Next i
                    If InStr(1, sTag, ".", CompareMethod.Binary) > 0 Or InStr(1, sTag, "*", CompareMethod.Binary) > 0 Then
                        GetTagType = TagType.ISODelimited
                    Else
                        GetTagType = TagType.ISOSpanish
                    End If
                End If
            Case 15
                For i = TagLen To 1 Step - 1
                    num = Asc(Mid(sTag, i, 1))
                    If num <&H30 Or num >&H39 Then
                        GetTagType = TagType.Unknown
                        Exit Function
                    End If
                Next
                GetTagType = TagType.ISOFrench
            Case 14
                For i = TagLen To 1 Step - 1
                    num = Asc(Mid(sTag, i, 1))
                    ' Accepts digits, uppercase A to F, "." and "*". Lowercase hex letters give
                    ' Unknown.
                    If (num <&H30 Or num >&H39) And (num <&H41 Or num >&H46) And num <>&H2E And num <>&H2A Then
                        GetTagType = TagType.Unknown
                        Exit Function
                    End If
                Next
                GetTagType = TagType.HexLong
            Case 10
                For i = TagLen To 1 Step - 1
                    num = Asc(Mid(sTag, i, 1))
                    If num >= &H30 And num <= &H39 Then
                        'do nothing
                    ElseIf num >= &H41 And num <= &H46 Then
                        ' An "A" in the last position does not count as a hex letter. For example,
                        ' "123456789A" gives FECAVAAVID, while "12345678B0" gives FECAVA.
                        If i <> 10 Or num <> &H41 Then
                           HexLetterFound = True
                        End If
                    Else
                        GetTagType = TagType.Unknown
                        Exit Function
                    End If
                Next i
                If HexLetterFound Then
                    GetTagType = TagType.FECAVA
                Else
                    GetTagType = TagType.FECAVAAVID
                End If
            Case Else
                GetTagType = TagType.Unknown
        End Select
    End Function

    Private Sub AvidLogoButton_Click(sender As Object, e As EventArgs) Handles AvidLogoButton.Click
        Dim webAddress As String = "http://www.northbeam.example/"
        ' Opens the fixed address in the default browser through the shell.
        Process.Start(webAddress)
    End Sub
End Class
