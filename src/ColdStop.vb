Option Strict Off
Option Explicit On

Imports SHDocVw
Imports System.IO
Imports System.Diagnostics
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.Win32


Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Net
Imports System.Net.Mail

Partial Friend Class ColdStop
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shared shell-window collection that Timer1_Tick walks each tick, with IE as its loop
	''' variable; DetectIEtimer_Tick declares local SWs and IE of its own that hide these two
	''' fields.
	''' </summary>
	Dim SWs As New SHDocVw.ShellWindows
	Dim IE As SHDocVw.InternetExplorer
	Dim blnEnabled As Boolean
	Dim blnStarting As Boolean

	''' <summary>
	''' Windows virtual-key codes. Only VK_Shift is passed to GetAsyncKeyState, which Timer1_Tick
	''' uses to hold off while Shift is down.
	''' </summary>
	Private Const VK_Shift As Integer = 16
	Private Const VK_CONTROL As Integer = 17
	Private Declare Function GetKeyState Lib "user32.dll" (ByVal nVirtKey As Integer) As Short
	''' <summary>
	''' Returns a Short whose high bit is set while the key is down and whose low bit is set if the
	''' key was pressed since the previous call, so any nonzero result counts as pressed.
	''' </summary>
	Private Declare Function GetAsyncKeyState Lib "User32" (ByVal vKey As Integer) As Short


    Private Sub Command2_Click()
        ' Removes the notification-area icon described by nid, then pumps pending messages before
        ' End stops the process.
        Shell_NotifyIcon(NIM_DELETE, nid)
        Windows.Forms.Application.DoEvents()
        End
    End Sub

    ''' <summary>
    ''' Closing the window only ever ends the whole process (Yes) or cancels the close (No); there
    ''' is no path that closes this form and keeps the program running.
    ''' </summary>
    Private Sub ColdStop_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim response As MsgBoxResult
        response = MsgBox("Do you want to exit now?", MsgBoxStyle.YesNo, "Exit Now?")
        If response = MsgBoxResult.Yes Then
            End
        Else
            e.Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' Shows the notice form unless the Notify subkey exists under HKEY_CURRENT_USER; the key's
    ''' presence alone suppresses it, whatever values it holds.
    ''' </summary>
    Sub checkfornag()
        Dim registrykey As RegistryKey
        registrykey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\ColdStop Popup Killer\\" & "Notify", False)

        If registrykey Is Nothing Then
            Dim openit As New notefy
            openit.Show()
        Else
            registrykey.Close()
        End If
    End Sub
    ''' <summary>
    ''' Replaces dattdyTextBox.Text with the Base64 form of its UTF-8 bytes, which decryptdate
    ''' reverses exactly; for example "31225" becomes "MzEyMjU=". Running it twice on the same text
    ''' encodes it twice.
    ''' </summary>
    Sub EncryptData()
        Dim encodedBytes As Byte()
        Dim encodedText As String
        Dim plainText As Object = dattdyTextBox.Text
        'Set encoding
        encodedBytes = System.Text.Encoding.UTF8.GetBytes(plainText)
        'Convert byte array to string
        encodedText = Convert.ToBase64String(encodedBytes)
        dattdyTextBox.Text = encodedText.ToString
    End Sub
    ''' <summary>
    ''' Must follow savedatoday (or cheksystemdate) so the box holds a plain date; it encodes that
    ''' date in place and stores it as lstdateis, creating the Date subkey on first use.
    ''' </summary>
    Sub savethedatoday()
        EncryptData()
        Dim registrykey As RegistryKey
        registrykey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\ColdStop Popup Killer\\" & "Date", True)
        If registrykey Is Nothing Then
            'create reg sub key
            registrykey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\ColdStop Popup Killer\\" & "Date")
        End If
        registrykey.SetValue("lstdateis", dattdyTextBox.Text.ToString)
        registrykey.Close()
    End Sub
    Sub savedatoday()

        Dim editstring As String
        Dim itemsintext As Integer
        Dim realdate As String
        Dim fulldate As String

        ' Today.Date.ToString includes a midnight time part, e.g. "3/12/2025 12:00:00 AM" under a
        ' US culture, and its layout follows the current culture.
        fulldate = Today.Date.ToString
        realdate = Today.Date.ToString
        ' InStr gives the 1-based position of the first space, so subtracting one gives the length
        ' of the date part: "3/12/2025" keeps 9 characters and, without slashes, becomes
        ' "3122025". If the text had no space, the length would be -1 and Left would throw.
        itemsintext = InStr(fulldate, " ")
        itemsintext = itemsintext - 1
        fulldate = Microsoft.VisualBasic.Left(fulldate, itemsintext).ToString
        fulldate = Replace(fulldate, "/", "")
        dattdyTextBox.Text = fulldate.ToString
    End Sub
    ''' <summary>
    ''' Turns the stored Base64 text in datusedTextBox back into the plain date; text that is not
    ''' valid Base64, such as "0", makes FromBase64String throw a FormatException.
    ''' </summary>
    Sub decryptdate()
        Dim decodedBytes As Byte()
        'dateusedTB is encoded and dateTB is not
        '   Decode from string back to byte array
        decodedBytes = Convert.FromBase64String(datusedTextBox.Text.ToString)
        'Set decoding
        datusedTextBox.Text = System.Text.Encoding.UTF8.GetString(decodedBytes)
    End Sub

    ''' <summary>
    ''' Ends the program when the stored last-used date equals today's date in dattdyTextBox; a
    ''' missing Date subkey means no earlier run is recorded, so nothing happens.
    ''' </summary>
    Public Sub checklstdateused()

        Dim registrykey As RegistryKey
        Dim datusedvalue As String
        registrykey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\ColdStop Popup Killer\\" & "Date", False)
        If registrykey Is Nothing Then
            'First time user (or they deleted the key)
        Else
            ' GetValue returns the default 0 when lstdateis is absent, which becomes the string
            ' "0" here.
            datusedvalue = registrykey.GetValue("lstdateis", 0).ToString
            datusedTextBox.Text = datusedvalue.ToString
            decryptdate()
            registrykey.Close()
            ' The comparison only matches if dattdyTextBox still holds plain text, so this must
            ' run before savethedatoday encodes that box.
            If dattdyTextBox.Text.ToString = datusedTextBox.Text.ToString Then
                'call  order start screen!!!
                mnuOrder.PerformClick()
                MsgBox("ColdStop Popup Killer has already been used today!" & Chr(13) & "Order online now to get unlimited program access.", MsgBoxStyle.Information)
                'Exit and wait for next day
                End
            End If
            If datusedvalue = "" Then
                Exit Sub
            End If
            If datusedvalue = "0" Then
            End If
        End If
    End Sub

    Private Sub ColdStop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Show the notice unless it was turned off
        Call checkfornag()

        ' Retrieve array of all running processes
        Dim procs As Process() = Process.GetProcesses
        Dim proc As Process
        ' Single-instance check: any other process named ColdStop, excluding this one by Id, makes
        ' the new copy end after a warning.
        For Each proc In procs
            ' Skips a process that has ended since the list was taken
            On Error GoTo procfix
            If proc.ProcessName = "ColdStop" And proc.Id <> Process.GetCurrentProcess.Id Then
                MsgBox("Coldstop is already running", MsgBoxStyle.Exclamation)
                End
            End If
procfix:
            ' GoTo -1 clears the error caught for this process, so the same handler can catch an
            ' error on the next process too; otherwise a second error would not be trapped.
            On Error GoTo -1
        Next proc
        ' Turns off error trapping, so a failure in loadlinks, such as a missing links file,
        ' propagates out of the Load handler.
        On Error GoTo 0
        loadlinks()
    End Sub

    Sub loadlinks()
        ' Each line of the links file becomes one whitelist entry; sitelinkstext writes the same
        ' file back one entry per line.
        Dim MyStreamReader As StreamReader = New StreamReader("C:\Program Files\Coldstop Popup Killer\SiteLinks.txt")
        Do Until MyStreamReader.EndOfStream
            recordsite.Items.Add(MyStreamReader.ReadLine())
        Loop
        MyStreamReader.Close()

    End Sub

    Public Sub FreesiteLoad()
    End Sub

    Private Sub Freesite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Freesite.Click

    End Sub

    Private Sub httpremove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles httpremove.Click
    End Sub

    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
        End
    End Sub

    Public Sub mnuOrder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOrder.Click
        ' Pausebtn's caption doubles as the filter state: "Pause" means filtering is active, and
        ' Timer1_Tick skips closing windows while it reads "Resume".
        If Pausebtn.Text = "Pause" Then
            Pausebtn.PerformClick()
        End If

        'Do it
        Shell("C:\Program Files\Internet Explorer\iexplore.exe www.vendor.example\cold.html", AppWinStyle.NormalFocus)

    End Sub

    Public Sub mnuUnlock_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUnlock.Click
        Nocrypt.Show()
    End Sub

    Private Sub Pausebtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Pausebtn.Click
        ' Flips between the two captions and updates the status label; any other caption is left
        ' unchanged.
        If Pausebtn.Text = "Pause" Then
            Pausebtn.Text = "Resume"
            Label2.Text = " Coldstop Paused"
        ElseIf Pausebtn.Text = "Resume" Then
            Pausebtn.Text = "Pause"
            Label2.Text = " Coldstop Active"
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim blnShift As Boolean

        ' Once the exit checkbox is ticked, the timer is stopped and stays off; no shown code
        ' restarts it.
        If XitCheckBox.CheckState = CheckState.Checked Then
            Timer1.Stop()
            Timer1.Enabled = False
            Return
        End If

        ' From here, any failing statement is skipped and execution goes on with the next one,
        ' e.g. when a shell window has no Document. This includes errors raised inside listfix and
        ' relistfix, which resume after their call.
        On Error Resume Next
        Dim j As Short
        Dim ieCount As Integer

        Dim Sound_Filename As String
        ' The sound path is the trimmed combo text plus ".wav" in the startup folder; while the
        ' placeholder entry is selected, no sound is played.
        Sound_Filename = Windows.Forms.Application.StartupPath + "\" & Trim(Combo2.Text) & ".wav"
        If Combo2.Text = " Select Sound Options" Then
            Sound_Filename = ""
        End If
        Dim siteAddress, pageAddress As String
        Dim siteLength As Integer

        If Pausebtn.Text = "Resume" Then ' paused out state
            'do nothing
        Else
            ' Check to see if Shift is held down and pause the action if so.
            j = 0
            j = GetAsyncKeyState(VK_Shift)
            If j <> 0 Then
                blnShift = True
            Else
                blnShift = False
            End If
            If blnShift Then
                ' Holding Shift skips the whole tick, so no windows are closed and Combo1 is not
                ' refreshed until Shift is released.
                Exit Sub 'waiting for shift button release
            End If
            ieCount = 0
            For Each IE In SWs
                ' Only windows whose Name contains the browser name are counted, but every shell
                ' window still goes through the address and whitelist tests below.
                If IE.Name.Contains("Internet Explorer") Then
                    ieCount = ieCount + 1 'from the second window on, each window is closed below
                End If
                pageAddress = IE.Document.Url.ToString
                If pageAddress.Contains("www.") Then
                    siteLength = InStr(13, pageAddress, ".") + 3
                    siteAddress = Microsoft.VisualBasic.Left(pageAddress, siteLength)
                End If

                If Not pageAddress.Contains("www.") Then
                    siteLength = InStr(8, pageAddress, ".") + 3
                    siteAddress = Microsoft.VisualBasic.Left(pageAddress, siteLength)
                End If
                If recordsite.Items.Contains(siteAddress) Then
                    ' A whitelisted address ends the whole tick, not just this window, so windows
                    ' listed after it stay open this tick.
                    Exit Sub 'if sitelinks ctains value
                End If
                If ieCount > 1 Then 'if more than 1 popups or IEs open.
                    ' Because the test repeats ieCount > 1, every window reached after the second
                    ' counted browser window is quit, whatever its URL or menu bar; the first
                    ' counted window is kept.
                    If ieCount > 1 Or Microsoft.VisualBasic.Left(IE.Url, 10) = "http://fad" Or Microsoft.VisualBasic.Right(IE.Url, 3) = "asp" Or Microsoft.VisualBasic.Right(IE.Url, 3) = "Gif" Or Microsoft.VisualBasic.Right(IE.Url, 3) = "Swf" Or IE.MenuBar = False Then
                        IE.Quit()
                    End If
                    If Not Sound_Filename = "" Then
                        ' Plays once per window reached after the second counted one, in the
                        ' background; a missing wave file raises an error that Resume Next skips.
                        My.Computer.Audio.Play(Sound_Filename)
                    End If
                End If
            Next
        End If
        ' Runs even while paused, adding every window URL that starts with "h" or "j" (http or
        ' javascript addresses) to Combo1 on each tick.
        For Each IE In SWs
            If Microsoft.VisualBasic.Left(IE.Url, 1) = "h" Then
                Combo1.Items.Add(IE.Url)
            End If
            If Microsoft.VisualBasic.Left(IE.Url, 1) = "j" Then
                Combo1.Items.Add(IE.Url)
            End If
        Next
        listfix()
    End Sub

    Private Sub listfix()
        'Remove title from combo list
        Dim currentitem As String
        ' Drops the first entry (the title placeholder on the first pass, afterwards the oldest
        ' URL) as long as another remains, then shows the new first entry.
        If Combo1.Items.Count > 1 Then
            Combo1.Items.RemoveAt(0)
        End If
        Combo1.SelectedIndex = 0
        currentitem = Combo1.Text
        If Microsoft.VisualBasic.Left(currentitem, 4) = "java" Then
            relistfix()
        End If
    End Sub

    Private Sub relistfix()
        Dim currentitem, edititem As String
        Dim iteminttillcolon As Integer
        iteminttillcolon = Len(Combo1.Text)
        ' Keeps all but the first 28 characters: a 40-character entry gives its last 12. Entries
        ' shorter than 28 characters make Right throw, and Timer1_Tick's Resume Next absorbs that.
        iteminttillcolon = iteminttillcolon - 28
        edititem = Microsoft.VisualBasic.Right((Combo1.Text), iteminttillcolon)
        Combo1.Items.Add(edititem)
        Combo1.SelectedIndex = 1
        ' Index 1 is the entry just added only if the list held one item before the add; the new
        ' entry is that selection cut to three characters fewer than edititem.
        currentitem = Microsoft.VisualBasic.Left(Combo1.Text, Len(edititem) - 3)
        Combo1.Items.Add(currentitem)
        If Combo1.Items.Count > 1 Then
            Combo1.Items.RemoveAt(0)
        End If
        Combo1.SelectedIndex = 1
    End Sub

    Private Sub mnuHelp_Click() Handles mnuHelp.Click
        Qhelp.Show()
    End Sub


    Public Sub mnuWhat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuWhat.Click
        What.Show()
    End Sub


    ''' <summary>
    ''' Maps each leading-space sound label to its wave file in the startup folder through the ByRef
    ''' argument; an unknown label leaves strfilename unchanged. Candrop and Juiced map to files
    ''' whose names differ from their labels.
    ''' </summary>
    Public Sub PlaySound(ByRef strfilename As String)
        If Combo2.Text = " Aircrash" Then
            strfilename = Windows.Forms.Application.StartupPath + "\aircrash.wav"
        ElseIf Combo2.Text = " Beep" Then
            strfilename = Windows.Forms.Application.StartupPath + "\beep.wav"
        ElseIf Combo2.Text = " Candrop" Then
            strfilename = Windows.Forms.Application.StartupPath + "\Drop.wav"
        ElseIf Combo2.Text = " Giggle" Then
            strfilename = Windows.Forms.Application.StartupPath + "\giggle.wav"
        ElseIf Combo2.Text = " Gunshot" Then
            strfilename = Windows.Forms.Application.StartupPath + "\Gunshot.wav"
        ElseIf Combo2.Text = " Jackhammer" Then
            strfilename = Windows.Forms.Application.StartupPath + "\jackhammer.wav"
        ElseIf Combo2.Text = " Juiced" Then
            strfilename = Windows.Forms.Application.StartupPath + "\electric.wav"
        ElseIf Combo2.Text = " Punch" Then
            strfilename = Windows.Forms.Application.StartupPath + "\Punch.wav"
        ElseIf Combo2.Text = " Scream" Then
            strfilename = Windows.Forms.Application.StartupPath + "\Scream.wav"
        ElseIf Combo2.Text = " Whitenoise" Then
            strfilename = Windows.Forms.Application.StartupPath + "\whitenoise.wav"
        Else
            Return
        End If
    End Sub

    Private Sub usrTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles usrTimer.Tick
        ' usrTxt holds a running tick count as text; each increment raises TextChanged, which acts
        ' on the count.
        usrTxt.Text = CInt(usrTxt.Text) + 1
    End Sub

    Private Sub usrTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles usrTxt.TextChanged
        ' Option Strict Off lets the text convert to Integer implicitly; non-numeric text throws
        ' here.
        Dim usrTime As Integer = usrTxt.Text
        If usrTime = 5 Then
            ' At count 5, checkforuser may tick paidbox through remotelookup; from count 10 on, a
            ' ticked paidbox keeps Timer1 stopped.
            checkforuser()
        End If
        If usrTime >= 10 And paidbox.CheckState = CheckState.Checked Then
            Timer1.Stop()
            Timer1.Enabled = False
        End If
        If usrTime = 32 And paidbox.CheckState = CheckState.Unchecked Then
            Dim remindit As New remind
            remindit.Show()
        End If
        If usrTime = 333 And paidbox.CheckState = CheckState.Unchecked Then
            Dim remindit As New remind
            remindit.Show()
            ' Setting the count back to 33 skips the 32 reminder and makes the next reminder come
            ' 300 ticks later, at 333 again; the TextChanged raised by this assignment matches no
            ' branch.
            usrTxt.Text = "33".ToString
        End If

    End Sub
    ''' <summary>
    ''' Compares the date shown in WebDateBrowser's page with the local clock and ends the program
    ''' if the day or year differs. Body text "6:36PM Wed 15 Mar 2015" traces to stringday "Wed 15
    ''' 2015", stringyear "15" and bufferweb "2015".
    ''' </summary>
    Public Sub cheksystemdate()

        Dim i As Integer
        Dim intfortoday As String
        Dim intforlastused As String

        Dim count, count1, count2 As Integer
        Dim bufferweb As String
        Dim inttheyearis As Integer
        Dim stringtheyearis As String
        Dim stringday As String
        Dim stringyear As String

        Dim tdate As String = WebDateBrowser.Document.Body.OuterText.ToString
        Dim cunticek As Integer
        tdate = Trim(tdate)
        cunticek = Len(tdate)

        'couonting until space (after clock)
        count = InStr(tdate, " ")
        count = count - 1
        cunticek = cunticek - count - 1
        intfortoday = Microsoft.VisualBasic.Right(tdate, cunticek)
        'TIME OUT YEAR
        bufferweb = Microsoft.VisualBasic.Right(tdate, 4)
        'time without year, why? cause we need the day
        count1 = InStr(tdate, ":")
        ' Cuts the text to just before its last cunticek - count1 characters and re-appends the
        ' four-character year, so the day stays the third space-separated token.
        stringtheyearis = Microsoft.VisualBasic.Left(tdate, (cunticek - count1)) + " " + bufferweb.ToString
        count2 = InStr(stringtheyearis, " ")

        'stringtheyearis 6:36PM Wed 150312
        Dim stringlenth As Integer
        stringlenth = Len(stringtheyearis.ToString)
        stringlenth = stringlenth - count2
        stringday = Microsoft.VisualBasic.Right(stringtheyearis, stringlenth)

        ' stringday is Wed 150312
        inttheyearis = InStr(stringday, " ")

        Dim lensecneda As Integer
        lensecneda = Len(stringday)
        lensecneda = lensecneda - inttheyearis
        stringyear = Microsoft.VisualBasic.Right(stringday, lensecneda)

        inttheyearis = InStr(stringyear, " ")
        ' If no space follows the day, InStr returns 0 and Left gets -1, which throws; nothing
        ' here traps it.
        stringyear = Microsoft.VisualBasic.Left(stringyear, inttheyearis - 1)

        ' Overwrites the date that savedatoday places in this box, so whichever of the two runs
        ' last decides what checklstdateused compares and savethedatoday stores.
        dattdyTextBox.Text = stringday.ToString


        ' Day.ToString has no leading zero, so a page showing "05" would not match "5".
        intforlastused = Today.Date.Day.ToString

        If Not stringyear.ToString = intforlastused.ToString Then
            MsgBox("What day is it?")
            End
        End If

        ' Right(..., 4) of a four-digit year is the year itself, compared with the last four
        ' characters of the page text.
        If Not Microsoft.VisualBasic.Right(System.DateTime.Today.Year.ToString, 4).ToString = bufferweb.ToString Then
            i = System.DateTime.Today.Year
            Dim stryear As String = i.ToString
            MsgBox("What year is it?")
            End
        End If


    End Sub
    ''' <summary>
    ''' Looks up the stored user name and, if one is set, builds "&lt;name&gt;.txt" in localregval
    ''' for remotelookup. A missing subkey, an empty value or the "0" default stops before any
    ''' network call.
    ''' </summary>
    Sub checkforuser()
        Dim registrykey As RegistryKey
        Dim usernamevalue As String
        Dim splituser As String
        registrykey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\ColdStop Popup Killer\\" & "Username", False)
        If registrykey Is Nothing Then
            Exit Sub
        End If
        usernamevalue = registrykey.GetValue("useris", 0).ToString
        registrykey.Close()
        splituser = usernamevalue.ToString + ".txt"
        localregval.Text = ""
        localregval.Text = splituser
        If usernamevalue = "" Then
            Exit Sub
        End If
        If usernamevalue = "0" Then
            Exit Sub
        End If
        remotelookup()
    End Sub
    ''' <summary>
    ''' Downloads the file named in localregval from the vendor site into the program folder and
    ''' ticks paidbox only if every step succeeds; any error, such as a WebException from
    ''' GetResponse, goes to dlerr and leaves paidbox as it was.
    ''' </summary>
    Sub remotelookup()
        Dim MyHttpWReq As HttpWebRequest
        Dim MyHttpWRes As HttpWebResponse
        Dim myDirectory As String

        myDirectory = "http://www.vendor.example/".ToString

        On Error GoTo dlerr


        Dim FILE_NAME As String 'Path to the file you want to download.
        Dim myfl As String = localregval.Text.ToString
        FILE_NAME = myDirectory.ToString + myfl.ToString
        Dim myStream As Stream
        ' Your temp path where you want to download your files to to.
        Dim strPath As String = CStr("C:\Program Files\ColdStop Popup Killer\") + myfl.ToString
        'now create the http request
        MyHttpWReq = HttpWebRequest.Create(FILE_NAME)
        'now create your response
        MyHttpWRes = MyHttpWReq.GetResponse()
        'now get the file
        myStream = MyHttpWRes.GetResponseStream()
        ' Open the file to save...

        Dim StreamBuffer As Byte() = New Byte(100000) {}
        ' Set a default byte array to hold file contents.
        Dim byteSize As Integer
        ' New Byte(100000) has 100001 elements, since VB gives the upper bound; bytes past that
        ' are never read.
        Dim totalSize As Integer

        byteSize = StreamBuffer.Length
        totalSize = 0
        Do While byteSize > 0
            ' Each Read fills in after the bytes already received, and the loop ends when the
            ' buffer is full or the stream returns 0.
            Dim readSize As Integer = myStream.Read(StreamBuffer, totalSize, byteSize)
            If readSize = 0 Then Exit Do
            totalSize += readSize
            byteSize -= readSize
        Loop

        Dim fs As New FileStream(strPath.ToString, FileMode.OpenOrCreate, FileAccess.Write)
        fs.Write(StreamBuffer, 0, totalSize)

        myStream.Close()
        fs.Close()

        ' Reached only after the file has been written, so paidbox reflects a completed download.
        paidbox.CheckState = CheckState.Checked
        Exit Sub
dlerr:
        Err.Clear()
    End Sub
    Private Sub addtolistButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addtolistButton.Click
        Dim itemis As Integer
        Dim protocolstr As String
        Dim fixieurl As String
        Dim itemstr As String


        ' Duplicate entries are rejected before the empty check, comparing the exact text in
        ' currentIEBox.
        If recordsite.Items.Contains(currentIEBox.Text) Then
            MsgBox("List already contains this address!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' currentIEBox is normally filled by DetectIEtimer_Tick with the same trimmed form that
        ' Timer1_Tick looks up in recordsite, so added entries match.
        fixieurl = currentIEBox.Text
        If fixieurl = "" Then
            MsgBox("No site url entered")
            Exit Sub
        End If
        ' check to see if url starts with http:\\www... contains protocl if it does lefts grab till 2nd "only"
        protocolstr = Microsoft.VisualBasic.Left(fixieurl, 10)
        If protocolstr = "http://www" Then
            itemis = InStr(12, fixieurl, ".", CompareMethod.Text)
            itemstr = Microsoft.VisualBasic.Left(fixieurl, itemis + 3)
        End If
        If Not protocolstr = "http://www" Then
            itemis = InStr(1, fixieurl, ".", CompareMethod.Text)
            itemstr = Microsoft.VisualBasic.Left(fixieurl, itemis + 3)
        End If

        ' The box text is added unchanged and the list file is rewritten at once, so the entry
        ' survives the next start.
        recordsite.Items.Add(currentIEBox.Text)
        sitelinkstext()
    End Sub
    ''' <summary>
    ''' Rewrites the whole links file from recordsite, one entry per line, so it always mirrors the
    ''' list; OpenMode.Output discards the old contents.
    ''' </summary>
    Sub sitelinkstext()
        ' write the trusted sites list to the links file

        Dim LINEBLOCK As Object
        Dim iNextAvailable As Integer

        If Not System.IO.File.Exists("C:\Program Files\Coldstop Popup Killer\SiteLinks.txt") = True Then
            System.IO.File.Create("C:\Program Files\Coldstop Popup Killer\SiteLinks.txt").Close()
        End If
        ' FreeFile returns a file number not in use, which must be released with FileClose.
        iNextAvailable = FreeFile()
        FileOpen(iNextAvailable, "C:\Program Files\Coldstop Popup Killer\SiteLinks.txt", OpenMode.Output)
        For Each LINEBLOCK In recordsite.Items
            PrintLine(iNextAvailable, LINEBLOCK.ToString)
        Next
        FileClose(iNextAvailable)
    End Sub
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    ''' <summary>
    ''' Keeps currentIEBox set to the site prefix of the browser windows, using the same cut as
    ''' Timer1_Tick; with several windows, the last one enumerated wins.
    ''' </summary>
    Private Sub DetectIEtimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectIEtimer.Tick
        Dim SWs As New SHDocVw.ShellWindows
        Dim IE As SHDocVw.InternetExplorer
        Dim siteAddress As String
        Dim pageAddress As String
        Dim siteLength As Integer
        For Each IE In SWs
            ' Takes out the best buy damn tab thing
            On Error GoTo tabfix

            ' Errors for a window, e.g. one with no Document, jump to tabfix, where GoTo -1 clears
            ' the error so the next window is trapped again.
            If IE.Name.Contains("Internet Explorer") Then
                pageAddress = IE.Document.Url.ToString
                If pageAddress.Contains("www.") Then
                    siteLength = InStr(13, pageAddress, ".") + 3
                    siteAddress = Microsoft.VisualBasic.Left(pageAddress, siteLength)
                    currentIEBox.Text = siteAddress
                End If

                If Not pageAddress.Contains("www.") Then
                    siteLength = InStr(8, pageAddress, ".") + 3
                    siteAddress = Microsoft.VisualBasic.Left(pageAddress, siteLength)
                    currentIEBox.Text = siteAddress
                End If
            End If

tabfix:
            On Error GoTo -1
        Next

    End Sub

    ''' <summary>
    ''' The entry's text is captured before RemoveAt, because after removal SelectedItem no longer
    ''' refers to it; the file is then rewritten to match.
    ''' </summary>
    Private Sub removefromButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles removefromButton.Click
        'Check to see if an item is selected 
        If recordsite.SelectedIndex = -1 Then
            MsgBox("Click on an entry to select it first!", MsgBoxStyle.Exclamation)
            Exit Sub 'If not, exit! 
        End If

        Dim temp As String
        Dim index As Integer

        'If it is, get selected item 
        temp = recordsite.SelectedItem

        'And the index 
        index = recordsite.SelectedIndex

        'Finally, remove it! 
        recordsite.Items.RemoveAt(index)
        sitelinkstext()
        MsgBox(temp + " has been deleted")

    End Sub
End Class
