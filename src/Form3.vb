' Plays radiko live streams inside an embedded WebView2 browser from a form with no title bar. On
' load, the form restores a saved ID, a saved password and two option buttons from My.Settings,
' and fills ComboBox1 with entries whose first four characters are a station code;
' Form3_FormClosing, Button6 and Button7 write those values back. Button1_Click asks named
' processes to close, waits for the WebView2 core and then takes one of two paths: navigate to a
' fixed station picked by a radio button, or optionally log in by typing the credentials with
' SendKeys and navigate by the combo-box code. Both paths then click the page's play and accept
' buttons by CSS class. Every step is timed with fixed delays rather than navigation events, so a
' slow page can leave a click with nothing to hit. The Stop, ReStart and Close buttons ask the
' same named processes to close, then stop the page, restart the application or close this form.
Imports System.Threading
Imports System.Text.RegularExpressions
Imports Microsoft.Web.WebView2.Core
Public Class Form3

    Public Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Long, ByVal dwExtraInfo As Long)
    Public Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
    Private Declare Sub Sleep Lib "KERNEL32.dll" (ByVal dwMilliseconds As Long)
    Private Declare Function SetForegroundWindow Lib "user32" (ByVal hWnd As IntPtr) As Boolean

    ''' <summary>
    ''' Handles the same Load event as Form3_Load. Its only job is to start WebView2 initialisation;
    ''' all control setup is left to the other handler.
    ''' </summary>
    Private Sub FormWebView2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' EnsureCoreWebView2Async is not awaited here, so Load returns at once.
        ' WebView21.CoreWebView2 stays Nothing until initialisation completes. Button1_Click
        ' awaits it before its first CoreWebView2.Navigate call, and Stop skips the view until then.
        Call InitializeAsync()
    End Sub

    ''' <summary>
    ''' Prepares the form on each load. It hides the window buttons, restores the saved login fields
    ''' and option buttons, and fills the station list that Button1_Click reads by its
    ''' four-character prefix.
    ''' </summary>
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'タイトルバー消す
        MaximizeBox = Not MaximizeBox
        ' Each of these three assignments flips the value set in the designer rather than forcing
        ' it. If the designer leaves them True, the form ends up with no maximise, minimise or
        ' control box.
        MinimizeBox = Not MinimizeBox
        ControlBox = Not ControlBox

        CheckBox1.Checked = True

        ' These values come from Form3_FormClosing, Button6_Click and Button7_Click. Whatever is
        ' in the two text boxes is also what Button1_Click later types into the login page.
        TextBox1.Text = My.Settings.IDz
        TextBox2.Text = My.Settings.PWz
        ' Only saved True values are applied, so a saved False leaves the designer default in
        ' place. If both settings were saved as True, RadioButton17 is checked last.
        If My.Settings.rB16 = True Then
            RadioButton16.Checked = True
        End If
        If My.Settings.rB17 = True Then
            RadioButton17.Checked = True
        End If

        ' Each entry must begin with a "P" and three digits, because Button1_Click dispatches on
        ' Strings.Left(item, 4). The list order is display order only: P511 and P512 appear before
        ' P505, but each still navigates by its own code.
        ComboBox1.Items.Add("P801関東：NHK-R1(東京)")
        ComboBox1.Items.Add("P802関東：NHK-FM(東京)")
        ComboBox1.Items.Add("P803全国：NIKKEI-1(全国)")
        ComboBox1.Items.Add("P804全国：NIKKEI-2(全国)")
        ComboBox1.Items.Add("P805全国：放送大学(全国)")
        ComboBox1.Items.Add("P101北海道：FM AIR-G'(北海道)")
        ComboBox1.Items.Add("P102北海道：HBCラジオ(北海道)")
        ComboBox1.Items.Add("P103北海道：STVラジオ(北海道)")
        ComboBox1.Items.Add("P104北海道：FM NORTH WAVE(北海道)")
        ComboBox1.Items.Add("P105東北：RAB青森放送(青森)")
        ComboBox1.Items.Add("P106東北：エフエム青森(青森)")
        ComboBox1.Items.Add("P107東北：エフエム岩手(岩手)")
        ComboBox1.Items.Add("P108東北：IBCラジオ(岩手)")
        ComboBox1.Items.Add("P109東北：ABS秋田放送(秋田)")
        ComboBox1.Items.Add("P110東北：エフエム秋田(秋田)")
        ComboBox1.Items.Add("P111東北：TBCラジオ(宮城)")
        ComboBox1.Items.Add("P112東北：Date fm 仙台(宮城)")
        ComboBox1.Items.Add("P113東北：YBC山形放送(山形)")
        ComboBox1.Items.Add("P114東北：Rhythm Station(山形)")
        ComboBox1.Items.Add("P115東北：RFCラジオ福島(福島)")
        ComboBox1.Items.Add("P116東北：ふくしまFM(福島)")
        ComboBox1.Items.Add("P201関東：Inter FM(東京)")
        ComboBox1.Items.Add("P202関東：J-WAVE(東京)")
        ComboBox1.Items.Add("P203関東：TOKYO FM(東京)")
        ComboBox1.Items.Add("P204関東：FM ヨコハマ(神奈川)")
        ComboBox1.Items.Add("P205関東：bayfm78(千葉)")
        ComboBox1.Items.Add("P206関東：NACK-5(埼玉)")
        ComboBox1.Items.Add("P207関東：LuckyFM茨城放送(茨城)")
        ComboBox1.Items.Add("P208関東：TBSラジオ(東京)")
        ComboBox1.Items.Add("P209関東：文化放送(東京)")
        ComboBox1.Items.Add("P210関東：ニッポン放送(東京)")
        ComboBox1.Items.Add("P211関東：ラジオ日本(神奈川)")
        ComboBox1.Items.Add("P212関東：RadioBerry(栃木)")
        ComboBox1.Items.Add("P213関東：CRT栃木放送(栃木)")
        ComboBox1.Items.Add("P214関東：FM GUNMA(群馬)")
        ComboBox1.Items.Add("P301信越：SBCラジオ(長野)")
        ComboBox1.Items.Add("P302信越：FM長野(長野)")
        ComboBox1.Items.Add("P303信越：YBS RADIO(山梨)")
        ComboBox1.Items.Add("P304信越：FM FUJI(山梨)")
        ComboBox1.Items.Add("P305信越：BSNラジオ(新潟)")
        ComboBox1.Items.Add("P306信越：FM NIIGATA(新潟)")
        ComboBox1.Items.Add("P307北陸：KNBラジオ(富山)")
        ComboBox1.Items.Add("P308北陸：FMとやま(富山)")
        ComboBox1.Items.Add("P309北陸：MRO北陸放送ラジオ(石川)")
        ComboBox1.Items.Add("P310北陸：エフエム石川(石川)")
        ComboBox1.Items.Add("P311北陸：FBCラジオ(福井)")
        ComboBox1.Items.Add("P312北陸：FM福井(福井）")
        ComboBox1.Items.Add("P401中部：SBSラジオ(静岡)")
        ComboBox1.Items.Add("P402中部：K-MIX SHIZUOKA(静岡)")
        ComboBox1.Items.Add("P403中部：CBCラジジオ(愛知)")
        ComboBox1.Items.Add("P404中部：東海ラジオ(愛知)")
        ComboBox1.Items.Add("P405中部：ZIP-FM(愛知)")
        ComboBox1.Items.Add("P406中部：FM AICHI(愛知)")
        ComboBox1.Items.Add("P407中部：ぎふチャン(岐阜)")
        ComboBox1.Items.Add("P408中部：FM GIFU(岐阜)")
        ComboBox1.Items.Add("P409中部：レディオキューブFM(三重)")
        ComboBox1.Items.Add("P501近畿：MBSラジオ(大阪)")
        ComboBox1.Items.Add("P502近畿：ABCラジオ(大阪)")
        ComboBox1.Items.Add("P503近畿：OBCラジオ大阪(大阪)")
        ComboBox1.Items.Add("P504近畿：FM COCOLO(大阪)")
        ComboBox1.Items.Add("P511近畿：FM802(大阪)")
        ComboBox1.Items.Add("P512近畿：FM大阪(大阪)")
        ComboBox1.Items.Add("P505近畿：Kiss FM KOBE(兵庫)")
        ComboBox1.Items.Add("P506近畿：CRKラジオ関西(大阪)")
        ComboBox1.Items.Add("P507近畿：KBS京都ラジオ(京都／滋賀)")
        ComboBox1.Items.Add("P508近畿：a-STATION FM京都(京都)")
        ComboBox1.Items.Add("P509近畿：e-radio FM滋賀(滋賀)")
        ComboBox1.Items.Add("P510近畿：wbs和歌山放送(和歌山)")
        ComboBox1.Items.Add("P601中国：BSSラジオ(鳥取/島根)")
        ComboBox1.Items.Add("P602中国：エフエム山陰(鳥取/島根)")
        ComboBox1.Items.Add("P603中国：RSKラジオ(岡山)")
        ComboBox1.Items.Add("P604中国：FM岡山(岡山)")
        ComboBox1.Items.Add("P605中国：RCCラジオ(広島)")
        ComboBox1.Items.Add("P606中国：広島FM(広島)")
        ComboBox1.Items.Add("P607中国：KRY山口放送(山口)")
        ComboBox1.Items.Add("P608中国：エフエム山口(山口)")
        ComboBox1.Items.Add("P609四国：RNB南海放送(愛媛)")
        ComboBox1.Items.Add("P610四国：FM愛媛(愛媛)")
        ComboBox1.Items.Add("P611四国：RKC高知放送(高知)")
        ComboBox1.Items.Add("P612四国：HiSix FM高知(高知)")
        ComboBox1.Items.Add("P613四国：JRT四国放送(徳島)")
        ComboBox1.Items.Add("P614四国：FM徳島(徳島)")
        ComboBox1.Items.Add("P615四国：RNC西日本放送(香川)")
        ComboBox1.Items.Add("P616四国：エフエム香川(香川)")
        ComboBox1.Items.Add("P701九州：RKBラジオ(福岡)")
        ComboBox1.Items.Add("P702九州：KBCラジオ(福岡)")
        ComboBox1.Items.Add("P703九州：FM FUKUOKA(福岡)")
        ComboBox1.Items.Add("P704九州：CROSS FM (福岡)")
        ComboBox1.Items.Add("P705九州：LOVE FM(福岡/佐賀)")
        ComboBox1.Items.Add("P706九州：エフエム佐賀(佐賀)")
        ComboBox1.Items.Add("P707九州：NBC長崎放送(長崎/佐賀)")
        ComboBox1.Items.Add("P708九州：FM長崎(長崎)")
        ComboBox1.Items.Add("P709九州：RKKラジオ(熊本)")
        ComboBox1.Items.Add("P710九州：FMKエフエム(熊本)")
        ComboBox1.Items.Add("P711九州：OBSラジオ(大分)")
        ComboBox1.Items.Add("P712九州：エフエム大分(大分)")
        ComboBox1.Items.Add("P713九州：宮崎放送(宮崎)")
        ComboBox1.Items.Add("P714九州：エフエム宮崎(宮崎)")
        ComboBox1.Items.Add("P715九州：MBCラジオ(鹿児島)")
        ComboBox1.Items.Add("P716九州：ミューエフエム(鹿児島)")
        ComboBox1.Items.Add("P717沖縄：RBCiラジオ(沖縄)")
        ComboBox1.Items.Add("P718沖縄：ROKラジオ沖縄(沖縄)")
        ComboBox1.Items.Add("P719沖縄：FM 沖縄(沖縄)")

        ' Placeholder text rather than a selected item. Its first four characters, three spaces
        ' and "S", are what Button1_Click tests to detect that no station was picked. For example,
        ' Left("   Select radiko All !", 4) gives "   S".
        ComboBox1.Text = "   Select radiko All !"
    End Sub
    'Stopボタン
    Private Async Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        '広域事前チェック
        Form6.Focus()
        ' Focus and then Close are called on each default form instance in turn. Form11 is
        ' included here, whereas Button1_Click leaves it open and shows it again itself.
        Form6.Close()
        Form7.Focus()
        Form7.Close()
        Form8.Focus()
        Form8.Close()
        Form11.Focus()
        Form11.Close()
        '関連アプリ強制終了
        Dim processes() As Process = Process.GetProcessesByName("PotPlayerMini64")
        Dim p As Process
        ' CloseMainWindow only posts a close request to each process's main window and does not
        ' wait for it. A process without a main window is left running, and when no process has
        ' the name the array is empty and the loop does nothing.
        For Each p In processes
            p.CloseMainWindow()
        Next p
        Dim process1() As Process = Process.GetProcessesByName("wmplayer")
        Dim p1 As Process
        For Each p1 In process1
            p1.CloseMainWindow()
        Next p1
        Dim process11() As Process = Process.GetProcessesByName("iexplore")
        Dim p11 As Process
        For Each p11 In process11
            p11.CloseMainWindow()
        Next p11

        ' Not awaited. The script clicks the first element carrying all of the stop-button
        ' classes, and nothing here checks whether such an element existed.
        WebView21.ExecuteScriptAsync("document.getElementsByClassName('play-radio item btn btn--primary btn--x-large btn--stop')[0].click()")   'Stopボタンクリック

        ' The ?. operator skips the call while CoreWebView2 is still Nothing, for example when
        ' Stop is pressed before initialisation has finished.
        WebView21.CoreWebView2?.Stop()      'Web強制終了
        ' Task.Delay keeps the UI responsive for the two seconds between stopping the page and
        ' closing the browser windows below.
        Await Task.Delay(2000)              'Wait2秒
        ' GetProcessesByName matches the exact process name without extension, so processes whose
        ' names only start with this text are not included.
        Dim process2() As Process = Process.GetProcessesByName("msedge")
        Dim p2 As Process
        For Each p2 In process2
            p2.CloseMainWindow()
        Next p2
    End Sub
    'ReStartボタン
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        '関連アプリ強制終了
        Dim processes() As Process = Process.GetProcessesByName("PotPlayerMini64")
        ' Same process sweep as Button4_Click, including NetRadioSmall. The forms Form6, Form7,
        ' Form8 and Form11 are not closed here because Application.Restart below shuts the whole
        ' application down.
        Dim p As Process
        For Each p In processes
            p.CloseMainWindow()
        Next p
        Dim process1() As Process = Process.GetProcessesByName("wmplayer")
        Dim p1 As Process
        For Each p1 In process1
            p1.CloseMainWindow()
        Next p1
        Dim process11() As Process = Process.GetProcessesByName("msedge")
        Dim p11 As Process
        For Each p11 In process11
            p11.CloseMainWindow()
        Next p11
        Dim process12() As Process = Process.GetProcessesByName("NetRadioSmall")
        Dim p12 As Process
        For Each p12 In process12
            p12.CloseMainWindow()
        Next p12
        ' Application.Restart exits the application, raising FormClosing on open forms so
        ' Form3_FormClosing copies the fields into My.Settings, and then starts a new instance.
        Application.Restart()

    End Sub
    'Closeボタン
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        '広域事前チェック
        Form6.Focus()
        ' Same order as Button2_Click: close the forms, sweep the processes, then close this form.
        ' Unlike Stop, it sends no stop click to the page and does not wait before closing the
        ' browser windows.
        Form6.Close()
        Form7.Focus()
        Form7.Close()
        Form8.Focus()
        Form8.Close()
        Form11.Focus()
        Form11.Close()
        '関連アプリ強制終了
        Dim processes() As Process = Process.GetProcessesByName("PotPlayerMini64")
        Dim p As Process
        For Each p In processes
            p.CloseMainWindow()
        Next p
        Dim process1() As Process = Process.GetProcessesByName("wmplayer")
        Dim p1 As Process
        For Each p1 In process1
            p1.CloseMainWindow()
        Next p1
        Dim process11() As Process = Process.GetProcessesByName("msedge")
        Dim p11 As Process
        For Each p11 In process11
            p11.CloseMainWindow()
        Next p11
        Dim process12() As Process = Process.GetProcessesByName("NetRadioSmall")
        Dim p12 As Process
        For Each p12 In process12
            p12.CloseMainWindow()
        Next p12
        ' Closing the form raises Form3_FormClosing, which stores the login fields and option
        ' states.
        Me.Close()
    End Sub
    'FormClosing
    Private Sub Form3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Copies the current ID, password and the two option buttons into My.Settings, where
        ' Form3_Load reads them next time. The password is stored exactly as typed.
        My.Settings.IDz = TextBox1.Text
        My.Settings.PWz = TextBox2.Text
        My.Settings.rB16 = RadioButton16.Checked
        My.Settings.rB17 = RadioButton17.Checked

    End Sub


    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Opens the site through the operating system's handler for the URL, outside the embedded
        ' WebView2.
        System.Diagnostics.Process.Start("http://radiko.jp/")
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Stores only the ID right away. Button7_Click does the same for the password, and
        ' Form3_FormClosing stores both again on close.
        My.Settings.IDz = TextBox1.Text
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        My.Settings.PWz = TextBox2.Text
    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click

    End Sub

    Public Async Sub InitializeAsync()
        ' Passing Nothing uses the default WebView2 environment. Being an Async Sub, the caller
        ' cannot await it, and any initialisation exception is raised on the UI context instead.
        Await WebView21.EnsureCoreWebView2Async(Nothing)
    End Sub

    'Start radiko player
    Private Async Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Text is read here for the placeholder check, while the combo-box path later uses
        ' SelectedItem. A typed value can therefore pass this test and still match no station.
        Dim rB = ComboBox1.Text
        Dim rL = Strings.Left(rB, 4)
        ' And evaluates both sides. The early exit happens only when RadioButton14 is checked and
        ' the combo box still shows the placeholder from Form3_Load.
        If RadioButton14.Checked = True And rL = "   S" Then
            '1 Check radiko All
            MsgBox("Select radiko FM/radio after Check !" & vbCrLf & vbCrLf & "=== ReStart ? ===")
            ' The message box blocks until dismissed. Me.Close then raises Form3_FormClosing, so
            ' settings are copied before Application.Restart relaunches the program, and Exit Sub
            ' stops the rest of this handler.
            Me.Close()
            Application.Restart()
            Exit Sub
        End If
        '広域事前チェック
        Form6.Focus()
        ' Form11 is deliberately left out of this close sequence; both play paths below reposition
        ' it and call Show.
        Form6.Close()
        Form7.Focus()
        Form7.Close()
        Form8.Focus()
        Form8.Close()

        '関連アプリ強制終了
        Dim processes() As Process = Process.GetProcessesByName("PotPlayerMini64")
        Dim p As Process
        For Each p In processes
            p.CloseMainWindow()
        Next p
        Dim process1() As Process = Process.GetProcessesByName("wmplayer")
        Dim p1 As Process
        For Each p1 In process1
            p1.CloseMainWindow()
        Next p1
        Dim processQ As Process() = Process.GetProcessesByName("msedge")
        Dim pQ As Process
        For Each pQ In processQ
            pQ.CloseMainWindow()
        Next pQ
        ' This sweep adds RadikoPlayer to the process names, so any other player holding the
        ' stream is asked to close before the embedded page starts.
        Dim processR() As Process = Process.GetProcessesByName("RadikoPlayer")
        Dim pR As Process
        For Each pR In processR
            pR.CloseMainWindow()
        Next pR

        ' Fixed pages for the radio-button path. Only URL01 to URL14 are reachable from the If
        ' chain below, one per button.
        Dim URL01 As String = "Https://radiko.jp/#!/live/INT"
        Dim URL02 As String = "Https://radiko.jp/#!/live/FMJ"
        Dim URL03 As String = "Https://radiko.jp/#!/live/FMT"
        Dim URL04 As String = "Https://radiko.jp/#!/live/YFM"
        Dim URL05 As String = "Https://radiko.jp/#!/live/BAYFM78"
        Dim URL06 As String = "Https://radiko.jp/#!/live/NACK5"

        Dim URL07 As String = "Https://radiko.jp/#!/live/IBS"
        Dim URL08 As String = "Https://radiko.jp/#!/live/TBS"
        Dim URL09 As String = "Https://radiko.jp/#!/live/QRR"
        Dim URL10 As String = "Https://radiko.jp/#!/live/LFR"
        Dim URL11 As String = "Https://radiko.jp/#!/live/JORF"

        Dim URL12 As String = "Https://radiko.jp/#!/live/RN1"
        Dim URL13 As String = "Https://radiko.jp/#!/live/RN2"
        Dim URL14 As String = "Https://radiko.jp/#!/live/HOUSOU-DAIGAKU"

        ' Thread.Sleep blocks the UI thread for the full two seconds, unlike the awaited
        ' Task.Delay calls used elsewhere.
        System.Threading.Thread.Sleep(2000)     '空白Wait
        ' Guarantees that CoreWebView2 is non-null before any Navigate call, even if the call
        ' started from Load has not finished yet.
        Await WebView21.EnsureCoreWebView2Async(Nothing)

        'Radio選択＆Startボタン処理

        If RadioButton1.Checked = True Then
            ' The first checked button in this chain wins; RadioButton15 is tested between
            ' RadioButton6 and RadioButton7. When none of these fourteen buttons is checked,
            ' control falls to the Else branch, which picks the station from ComboBox1.
            WebView21.CoreWebView2.Navigate(URL01)  'radiko Figure Page
            ' rName is not used for navigation. It is the text shown in Form11.Label2 by the
            ' single-station tail of this handler.
            My.Settings.rName = "P201関東：Inter FM(東京)"
        ElseIf RadioButton2.Checked = True Then
            WebView21.CoreWebView2.Navigate(URL02)  'radiko Figure Page
            My.Settings.rName = "P202関東：J-WAVE(東京)"
        ElseIf RadioButton3.Checked = True Then
            WebView21.CoreWebView2.Navigate(URL03)  'radiko Figure Page
            My.Settings.rName = "P203関東：TOKYO FM(東京)"
        ElseIf RadioButton4.Checked = True Then
            WebView21.CoreWebView2.Navigate(URL04)  'radiko Figure Page
            My.Settings.rName = "P204関東：FM ヨコハマ(神奈川)"
        ElseIf RadioButton5.Checked = True Then
            WebView21.CoreWebView2.Navigate(URL05)  'radiko Figure Page
            My.Settings.rName = "P205関東：bayfm78(千葉)"
        ElseIf RadioButton6.Checked = True Then
            WebView21.CoreWebView2.Navigate(URL06)  'radiko Figure Page
            My.Settings.rName = "P206関東：NACK-5(埼玉)"
        ElseIf RadioButton15.Checked = True Then
            WebView21.CoreWebView2.Navigate(URL07)  'radiko Figure Page
            ' For example, RadioButton15 navigates to URL07, which ends in IBS, and records rName
            ' as the P207 entry. That is the same page the combo-box path reaches for P207 through
            ' URL250.
            My.Settings.rName = "P207関東：LuckyFM茨城放送(茨城)"
        ElseIf RadioButton7.Checked = True Then
            WebView21.CoreWebView2.Navigate(URL08)  'radiko Figure Page
            My.Settings.rName = "P208関東：TBSラジオ(東京)"
        ElseIf RadioButton8.Checked = True Then
            WebView21.CoreWebView2.Navigate(URL09)  'radiko Figure Page
            My.Settings.rName = "P209関東：文化放送(東京)"
        ElseIf RadioButton9.Checked = True Then
            WebView21.CoreWebView2.Navigate(URL10)  'radiko Figure Page
            My.Settings.rName = "P210関東：ニッポン放送(東京)"
        ElseIf RadioButton10.Checked = True Then
            WebView21.CoreWebView2.Navigate(URL11)  'radiko Figure Page
            My.Settings.rName = "P211関東：ラジオ日本(神奈川)"
        ElseIf RadioButton11.Checked = True Then
            WebView21.CoreWebView2.Navigate(URL12)  'radiko Figure Page
            My.Settings.rName = "P803全国：NIKKEI-1(全国)"
        ElseIf RadioButton12.Checked = True Then
            WebView21.CoreWebView2.Navigate(URL13)  'radiko Figure Page
            My.Settings.rName = "P804全国：NIKKEI-2(全国)"
        ElseIf RadioButton13.Checked = True Then
            WebView21.CoreWebView2.Navigate(URL14)  'radiko Figure Page
            My.Settings.rName = "P805全国：放送大学(全国)"
        Else
            '1 All選択→Start

            Dim URL20 As String = "Https://radiko.jp/#!/live/JOAK"                  'NHK-R1(東京)
            ' These URLs exist only in this branch. Each is picked by the four-character prefix of
            ' the selected combo item in the dispatch further down; the URL numbers do not follow
            ' the combo codes.
            Dim URL21 As String = "Https://radiko.jp/#!/live/JOAK-FM"               'NHK-FM(東京)
            Dim URL24 As String = "Https://radiko.jp/#!/live/RN1"                   'NIKKEI-1
            Dim URL25 As String = "Https://radiko.jp/#!/live/RN2"                   'NIKKEI-2
            Dim URL42 As String = "Https://radiko.jp/#!/live/HOUSOU-DAIGAKU"        '放送大学(全国)

            '北海道(4)
            Dim URL30 As String = "Https://radiko.jp/#!/live/HBC"                   'HBCラジオ(北海道)
            Dim URL31 As String = "Https://radiko.jp/#!/live/STV"                   'STVラジオ(北海道)
            Dim URL32 As String = "Https://radiko.jp/#!/live/AIR-G"                 'FM AIR-G'(北海道)
            Dim URL33 As String = "Https://radiko.jp/#!/live/NORTHWAVE"             'FM NORTH WAVE(北海道)

            '東北(12)
            Dim URL34 As String = "Https://radiko.jp/#!/live/RAB"                   'RAB青森放送(青森)
            Dim URL35 As String = "Https://radiko.jp/#!/live/AFB"                   'エフエム青森(青森)

            Dim URL36 As String = "Https://radiko.jp/#!/live/IBC"                   'IBCラジオ(岩手)
            Dim URL37 As String = "Https://radiko.jp/#!/live/FMI"                   'エフエム岩手(岩手)

            Dim URL38 As String = "Https://radiko.jp/#!/live/ABS"                   'ABS秋田放送(秋田)
            Dim URL39 As String = "Https://radiko.jp/#!/live/AFM"                   'エフエム秋田(秋田)

            Dim URL40 As String = "Https://radiko.jp/#!/live/TBC"                   'TBCラジオ(宮城)
            Dim URL41 As String = "Https://radiko.jp/#!/live/DATEFM"                'Date fm 仙台(宮城)

            Dim URL43 As String = "Https://radiko.jp/#!/live/YBC"                   'YBC山形放送(山形)
            Dim URL44 As String = "Https://radiko.jp/#!/live/RFM"                   'Rhythm Station(山形)

            Dim URL45 As String = "Https://radiko.jp/#!/live/RFC"                   'RFCラジオ福島(福島)
            Dim URL46 As String = "Https://radiko.jp/#!/live/FMF"                   'ふくしまFM(福島)

            '関東(14)
            Dim URL201 As String = "Https://radiko.jp/#!/live/INT"                  'Inter FM(東京)
            Dim URL202 As String = "Https://radiko.jp/#!/live/FMJ"                  'J-WAVE(東京)
            Dim URL203 As String = "Https://radiko.jp/#!/live/FMT"                  'TOKYO FM(東京)
            Dim URL204 As String = "Https://radiko.jp/#!/live/YFM"                  'FM ヨコハマ(神奈川)

            Dim URL205 As String = "Https://radiko.jp/#!/live/BAYFM78"              'bayfm78(千葉)
            Dim URL206 As String = "Https://radiko.jp/#!/live/NACK5"                'NACK-5(埼玉)

            Dim URL250 As String = "Https://radiko.jp/#!/live/IBS"                  'LuckyFM茨城放送(茨城)
            Dim URL207 As String = "Https://radiko.jp/#!/live/TBS"                  'TBSラジオ(東京)
            Dim URL208 As String = "Https://radiko.jp/#!/live/QRR"                  '文化放送(東京)
            Dim URL210 As String = "Https://radiko.jp/#!/live/LFR"                  'ニッポン放送(東京)
            Dim URL211 As String = "Https://radiko.jp/#!/live/JORF"                 'ラジオ日本(神奈川)

            Dim URL261 As String = "Https://radiko.jp/#!/live/RADIOBERRY"           'RadioBerry(栃木)
            Dim URL262 As String = "Https://radiko.jp/#!/live/CRT"                  'CRT栃木放送(栃木)
            Dim URL263 As String = "Https://radiko.jp/#!/live/FMGUNMA"              'FM GUNMA(群馬)

            '信越(6)
            Dim URL301 As String = "Https://radiko.jp/#!/live/SBC"                  'SBCラジオ(長野)
            Dim URL302 As String = "Https://radiko.jp/#!/live/FMN"                  'FM長野(長野)
            Dim URL303 As String = "Https://radiko.jp/#!/live/YBS"                  'YBS RADIO(山梨)
            Dim URL304 As String = "Https://radiko.jp/#!/live/FM-FUJI"              'FM FUJI(山梨)
            Dim URL305 As String = "Https://radiko.jp/#!/live/BSN"                  'BSNラジオ(新潟)
            Dim URL306 As String = "Https://radiko.jp/#!/live/FMNIIGATA"            'FM NIIGATA(新潟)

            '北陸(6)
            Dim URL348 As String = "Https://radiko.jp/#!/live/KNB"                  'KNBラジオ(富山)
            Dim URL349 As String = "Https://radiko.jp/#!/live/FMTOYAMA"             'FMとやま(富山)
            Dim URL350 As String = "Https://radiko.jp/#!/live/MRO"                  'MRO北陸放送ラジオ(石川)
            Dim URL351 As String = "Https://radiko.jp/#!/live/HELLOFIVE"            'エフエム石川(石川)
            Dim URL352 As String = "Https://radiko.jp/#!/live/FBC"                  'FBCラジオ(福井)
            Dim URL353 As String = "Https://radiko.jp/#!/live/FMFUKUI"              'FM福井(福井）

            '中部(9)
            Dim URL354 As String = "Https://radiko.jp/#!/live/SBS"                  'SBSラジオ(静岡)
            Dim URL355 As String = "Https://radiko.jp/#!/live/K-MIX"                'K-MIX SHIZUOKA(静岡)

            Dim URL308 As String = "Https://radiko.jp/#!/live/CBC"                  'CBCラジジオ(愛知)
            Dim URL309 As String = "Https://radiko.jp/#!/live/TOKAIRADIO"           '東海ラジオ(愛知)
            Dim URL310 As String = "Https://radiko.jp/#!/live/ZIP-FM"               'ZIP-FM(愛知)
            Dim URL311 As String = "Https://radiko.jp/#!/live/FMAICHI"              'FM AICHI(愛知)

            Dim URL312 As String = "Https://radiko.jp/#!/live/GBS"                  'ぎふチャン(岐阜)
            Dim URL357 As String = "Https://radiko.jp/#!/live/FMGIFU"               'FM GIFU(岐阜)

            Dim URL356 As String = "Https://radiko.jp/#!/live/FMMIE"                'レディオキューブFM(三重)

            '近畿(12)
            Dim URL401 As String = "Https://radiko.jp/#!/live/MBS"                  'MBSラジオ(大阪)
            Dim URL402 As String = "Https://radiko.jp/#!/live/ABC"                  'ABCラジオ(大阪)
            Dim URL403 As String = "Https://radiko.jp/#!/live/OBC"                  'OBCラジオ大阪(大阪)
            Dim URL404 As String = "Https://radiko.jp/#!/live/CCL"                  'FM COCOLO(大阪)
            Dim URL405 As String = "Https://radiko.jp/#!/live/802"                  'FM802(大阪)

            Dim URL406 As String = "Https://radiko.jp/#!/live/FMO"                  'FM大阪(大阪)
            Dim URL407 As String = "Https://radiko.jp/#!/live/KISSFMKOBE"           'Kiss FM KOBE(兵庫)

            Dim URL408 As String = "Https://radiko.jp/#!/live/CRK"                  'CRKラジオ関西(大阪)
            Dim URL409 As String = "Https://radiko.jp/#!/live/KBS"                  'KBS京都ラジオ(京都／滋賀)
            Dim URL410 As String = "Https://radiko.jp/#!/live/ALPHA-STATION"        'a-STATION FM京都(京都)
            Dim URL411 As String = "Https://radiko.jp/#!/live/E-RADIO"              'e-radio FM滋賀(滋賀)
            Dim URL412 As String = "Https://radiko.jp/#!/live/WBS"                  'wbs和歌山放送(和歌山)

            '中国(8)
            Dim URL504 As String = "Https://radiko.jp/#!/live/BSS"                  'BSSラジオ(鳥取/島根)
            Dim URL505 As String = "Https://radiko.jp/#!/live/FM-SANIN"             'エフエム山陰(鳥取/島根)

            Dim URL501 As String = "Https://radiko.jp/#!/live/RSK"                  'RSKラジオ(岡山)
            Dim URL502 As String = "Https://radiko.jp/#!/live/FM-OKAYAMA"           'FM岡山(岡山)

            Dim URL503 As String = "Https://radiko.jp/#!/live/RCC"                  'RCCラジオ(広島)
            Dim URL506 As String = "Https://radiko.jp/#!/live/HFM"                  '広島FM(広島)

            Dim URL507 As String = "Https://radiko.jp/#!/live/KRY"                  'KRY山口放送(山口)
            Dim URL508 As String = "Https://radiko.jp/#!/live/FMY"                  'エフエム山口(山口)

            '四国(8)
            Dim URL509 As String = "Https://radiko.jp/#!/live/RNB"                  'RNB南海放送(愛媛)
            Dim URL510 As String = "Https://radiko.jp/#!/live/JOEU-FM"              'FM愛媛(愛媛)

            Dim URL511 As String = "Https://radiko.jp/#!/live/RKC"                  'RKC高知放送(高知)
            Dim URL512 As String = "Https://radiko.jp/#!/live/HI-SIX"              'HiSix FM高知(高知)

            Dim URL513 As String = "Https://radiko.jp/#!/live/JRT"                  'JRT四国放送(徳島)
            Dim URL514 As String = "Https://radiko.jp/#!/live/FM807"                'FM徳島(徳島)

            Dim URL515 As String = "Https://radiko.jp/#!/live/RNC"                  'RNC西日本放送(香川)
            Dim URL516 As String = "Https://radiko.jp/#!/live/FMKAGAWA"             'エフエム香川(香川)

            '九州(16)
            Dim URL517 As String = "Https://radiko.jp/#!/live/RKB"                  'RKBラジオ(福岡)
            Dim URL518 As String = "Https://radiko.jp/#!/live/KBC"                  'KBCラジオ(福岡)
            Dim URL519 As String = "Https://radiko.jp/#!/live/FMFUKUOKA"            'FM FUKUOKA(福岡)
            Dim URL520 As String = "Https://radiko.jp/#!/live/CROSSFM"              'CROSS FM (福岡)
            Dim URL521 As String = "Https://radiko.jp/#!/live/LOVEFM"               'LOVE FM(福岡/佐賀)

            Dim URL522 As String = "Https://radiko.jp/#!/live/FMS"                  'エフエム佐賀(佐賀)

            Dim URL523 As String = "Https://radiko.jp/#!/live/NBC"                  'NBC長崎放送(長崎/佐賀)
            Dim URL524 As String = "Https://radiko.jp/#!/live/FMNAGASAKI"           'FM長崎(長崎)

            Dim URL525 As String = "Https://radiko.jp/#!/live/RKK"                  'RKKラジオ(熊本)
            Dim URL526 As String = "Https://radiko.jp/#!/live/FMK"                  'FMKエフエム(熊本)

            Dim URL527 As String = "Https://radiko.jp/#!/live/OBS"                  'OBSラジオ(大分)
            Dim URL528 As String = "Https://radiko.jp/#!/live/FM_OITA"              'エフエム大分(大分)

            Dim URL529 As String = "Https://radiko.jp/#!/live/MRT"                  '宮崎放送(宮崎)
            Dim URL530 As String = "Https://radiko.jp/#!/live/JOYFM"                'エフエム宮崎(宮崎)

            Dim URL531 As String = "Https://radiko.jp/#!/live/MBC"                  'MBCラジオ(鹿児島)
            Dim URL532 As String = "Https://radiko.jp/#!/live/MYUFM"                'ミューエフエム(鹿児島)

            '沖縄(3)
            Dim URL533 As String = "Https://radiko.jp/#!/live/RBC"                  'RBCiラジオ(沖縄)
            Dim URL534 As String = "Https://radiko.jp/#!/live/ROK"                  'ROKラジオ沖縄(沖縄)
            Dim URL535 As String = "Https://radiko.jp/#!/live/FM_OKINAWA"           'FM 沖縄(沖縄)


            '証明書確認
            Form11.StartPosition = FormStartPosition.Manual
            ' Form11 is placed at a fixed screen position of x 0, y 550, independent of where this
            ' form is.
            Form11.Location = New Point(0, 550)
            ' Shows the combo text, not the SelectedItem, so what Form11 displays is exactly what
            ' the user sees in the box.
            Form11.Label2.Text = ComboBox1.Text
            Form11.Show()

            ' Login is skipped only when RadioButton14 and RadioButton16 are both checked. Every
            ' other combination reaches this branch and runs the login sequence first.
            If Not (RadioButton14.Checked = True And RadioButton16.Checked = True) Then
                Dim URL81 As String = "https://radiko.jp/"
                Dim URL82 As String = "https://radiko.jp/member/login"
                ' Navigate returns before the page loads. The fixed delays that follow are the
                ' only thing giving each page time to appear before the next step.
                WebView21.CoreWebView2.Navigate(URL81)      'radiko.jpへ移動
                Await Task.Delay(2000)              'Wait

                WebView21.CoreWebView2.Navigate(URL82)      'login page
                Await Task.Delay(2000)              'Wait
                ' GoForward moves the view only when forward history exists. Otherwise the view
                ' stays on the current page.
                WebView21.GoForward()
                '以下未確認
                Await WebView21.CoreWebView2.ExecuteScriptAsync("document.querySelector('body > div.MuiDialog-root > div.MuiDialog-container.MuiDialog-scrollPaper > div > div > button').click();")  'ログインボタンをクリック
                Await Task.Delay(2000)              'Wait
                ' Gives the WebView2 control keyboard focus inside this window. The script below
                ' then places the caret inside the email field within the page; SendKeys needs
                ' both to land in that field.
                WebView21.Focus()
                ' Wraps every SendKeys special character in braces so it is typed literally. For
                ' example, "a+b(1)" becomes "a{+}b{(}1{)}" and "}" becomes "{}}".
                Dim mySendKeys1 As String = Regex.Replace(TextBox1.Text, "[+^%~(){}\[\]]", "{$0}")       'ID Set
                Await Task.Delay(500)                   'Wait
                Await WebView21.CoreWebView2.ExecuteScriptAsync("document.getElementsByName('email')[0].focus();") 'IDにフォーカス
                Await Task.Delay(500)              'Wait
                ' SendWait types into whichever window has the foreground at that moment. If focus
                ' has moved during the preceding delays, the keystrokes go there instead of to the
                ' email field.
                SendKeys.SendWait(mySendKeys1)                          'IDを入力
                Await Task.Delay(1000)              'Wait
                ' Focus is set again because the ID typing above may have left it elsewhere. The
                ' same two-step focus then applies to the password field.
                WebView21.Focus()
                ' Same brace escaping as the ID, so special characters in the password are typed
                ' literally.
                Dim mySendKeys2 As String = Regex.Replace(TextBox2.Text, "[+^%~(){}\[\]]", "{$0}")       'PW Set
                Await Task.Delay(500)                   'Wait
                Await WebView21.CoreWebView2.ExecuteScriptAsync("document.getElementsByName('password')[0].focus();") 'PWにフォーカス
                Await Task.Delay(500)              'Wait
                ' The password is sent as plain keystrokes to the focused field; its characters
                ' are never passed through script.
                SendKeys.SendWait(mySendKeys2)                          'PWを入力
                Await Task.Delay(1000)              'Wait
                ' Submits the form by clicking its button, located through a layout-specific class
                ' path. Nothing here checks whether the login succeeded before the station page is
                ' opened.
                Await WebView21.CoreWebView2.ExecuteScriptAsync("document.querySelector('#__next > div > div.Layout_contents_wrapper__u8CEc > div > div > form > button').click();")  'ログインボタンをクリック
                Await Task.Delay(2000)              'Wait
                WebView21.GoForward()
            End If

            ' Uses SelectedItem, so only an entry actually picked from the list can match. With no
            ' item selected, select2 matches no branch and no navigation happens.
            Dim select1 = CStr(ComboBox1.SelectedItem)
            Dim select2 = Strings.Left(select1, 4)

            ' Dispatch by station code. For example, "P207関東：LuckyFM茨城放送(茨城)" gives select2 =
            ' "P207", which navigates to URL250.
            If select2 = "P801" Then
                WebView21.CoreWebView2.Navigate(URL20)    'Radio再生ページ
            ElseIf select2 = "P802" Then
                WebView21.CoreWebView2.Navigate(URL21)    'Radio再生ページ
            ElseIf select2 = "P803" Then
                WebView21.CoreWebView2.Navigate(URL24)      'Radio再生ページ
            ElseIf select2 = "P804" Then
                WebView21.CoreWebView2.Navigate(URL25)      'Radio再生ページ
            ElseIf select2 = "P805" Then
                WebView21.CoreWebView2.Navigate(URL42)      'Radio再生ページ
            ElseIf select2 = "P101" Then
                ' Codes and URL variable numbers are not in step. P101 goes to URL32 while P102
                ' goes to URL30, and P107 and P108 swap URL37 and URL36, so check both sides when
                ' editing an entry.
                WebView21.CoreWebView2.Navigate(URL32)      'Radio再生ページ
            ElseIf select2 = "P102" Then
                WebView21.CoreWebView2.Navigate(URL30)      'Radio再生ページ
            ElseIf select2 = "P103" Then
                WebView21.CoreWebView2.Navigate(URL31)      'Radio再生ページ
            ElseIf select2 = "P104" Then
                WebView21.CoreWebView2.Navigate(URL33)      'Radio再生ページ
            ElseIf select2 = "P105" Then
                WebView21.CoreWebView2.Navigate(URL34)      'Radio再生ページ
            ElseIf select2 = "P106" Then
                WebView21.CoreWebView2.Navigate(URL35)      'Radio再生ページ
            ElseIf select2 = "P107" Then
                WebView21.CoreWebView2.Navigate(URL37)      'Radio再生ページ
            ElseIf select2 = "P108" Then
                WebView21.CoreWebView2.Navigate(URL36)      'Radio再生ページ
            ElseIf select2 = "P109" Then
                WebView21.CoreWebView2.Navigate(URL38)      'Radio再生ページ
            ElseIf select2 = "P110" Then
                WebView21.CoreWebView2.Navigate(URL39)      'Radio再生ページ
            ElseIf select2 = "P111" Then
                WebView21.CoreWebView2.Navigate(URL40)      'Radio再生ページ
            ElseIf select2 = "P112" Then
                WebView21.CoreWebView2.Navigate(URL41)      'Radio再生ページ
            ElseIf select2 = "P113" Then
                WebView21.CoreWebView2.Navigate(URL43)      'Radio再生ページ
            ElseIf select2 = "P114" Then
                WebView21.CoreWebView2.Navigate(URL44)      'Radio再生ページ
            ElseIf select2 = "P115" Then
                WebView21.CoreWebView2.Navigate(URL45)      'Radio再生ページ
            ElseIf select2 = "P116" Then
                WebView21.CoreWebView2.Navigate(URL46)      'Radio再生ページ
            ElseIf select2 = "P201" Then
                WebView21.CoreWebView2.Navigate(URL201)      'Radio再生ページ
            ElseIf select2 = "P202" Then
                WebView21.CoreWebView2.Navigate(URL202)      'Radio再生ページ
            ElseIf select2 = "P203" Then
                WebView21.CoreWebView2.Navigate(URL203)      'Radio再生ページ
            ElseIf select2 = "P204" Then
                WebView21.CoreWebView2.Navigate(URL204)      'Radio再生ページ
            ElseIf select2 = "P205" Then
                WebView21.CoreWebView2.Navigate(URL205)      'Radio再生ページ
            ElseIf select2 = "P206" Then
                WebView21.CoreWebView2.Navigate(URL206)      'Radio再生ページ
            ElseIf select2 = "P207" Then
                WebView21.CoreWebView2.Navigate(URL250)      'Radio再生ページ
            ElseIf select2 = "P208" Then
                WebView21.CoreWebView2.Navigate(URL207)      'Radio再生ページ
            ElseIf select2 = "P209" Then
                WebView21.CoreWebView2.Navigate(URL208)      'Radio再生ページ
            ElseIf select2 = "P210" Then
                WebView21.CoreWebView2.Navigate(URL210)      'Radio再生ページ
            ElseIf select2 = "P211" Then
                WebView21.CoreWebView2.Navigate(URL211)      'Radio再生ページ
            ElseIf select2 = "P212" Then
                WebView21.CoreWebView2.Navigate(URL261)      'Radio再生ページ
            ElseIf select2 = "P213" Then
                WebView21.CoreWebView2.Navigate(URL262)      'Radio再生ページ
            ElseIf select2 = "P214" Then
                WebView21.CoreWebView2.Navigate(URL263)      'Radio再生ページ
            ElseIf select2 = "P301" Then
                WebView21.CoreWebView2.Navigate(URL301)      'Radio再生ページ
            ElseIf select2 = "P302" Then
                WebView21.CoreWebView2.Navigate(URL302)      'Radio再生ページ
            ElseIf select2 = "P303" Then
                WebView21.CoreWebView2.Navigate(URL303)      'Radio再生ページ
            ElseIf select2 = "P304" Then
                WebView21.CoreWebView2.Navigate(URL304)      'Radio再生ページ
            ElseIf select2 = "P305" Then
                WebView21.CoreWebView2.Navigate(URL305)      'Radio再生ページ
            ElseIf select2 = "P306" Then
                WebView21.CoreWebView2.Navigate(URL306)      'Radio再生ページ
            ElseIf select2 = "P307" Then
                WebView21.CoreWebView2.Navigate(URL348)      'Radio再生ページ
            ElseIf select2 = "P308" Then
                WebView21.CoreWebView2.Navigate(URL349)      'Radio再生ページ
            ElseIf select2 = "P309" Then
                WebView21.CoreWebView2.Navigate(URL350)      'Radio再生ページ
            ElseIf select2 = "P310" Then
                WebView21.CoreWebView2.Navigate(URL351)      'Radio再生ページ
            ElseIf select2 = "P311" Then
                WebView21.CoreWebView2.Navigate(URL352)      'Radio再生ページ
            ElseIf select2 = "P312" Then
                WebView21.CoreWebView2.Navigate(URL353)      'Radio再生ページ
            ElseIf select2 = "P401" Then
                WebView21.CoreWebView2.Navigate(URL354)      'Radio再生ページ
            ElseIf select2 = "P402" Then
                WebView21.CoreWebView2.Navigate(URL355)      'Radio再生ページ
            ElseIf select2 = "P403" Then
                WebView21.CoreWebView2.Navigate(URL308)      'Radio再生ページ
            ElseIf select2 = "P404" Then
                WebView21.CoreWebView2.Navigate(URL309)      'Radio再生ページ
            ElseIf select2 = "P405" Then
                WebView21.CoreWebView2.Navigate(URL310)      'Radio再生ページ
            ElseIf select2 = "P406" Then
                WebView21.CoreWebView2.Navigate(URL311)      'Radio再生ページ
            ElseIf select2 = "P407" Then
                WebView21.CoreWebView2.Navigate(URL312)      'Radio再生ページ
            ElseIf select2 = "P408" Then
                WebView21.CoreWebView2.Navigate(URL357)      'Radio再生ページ
            ElseIf select2 = "P409" Then
                WebView21.CoreWebView2.Navigate(URL356)      'Radio再生ページ
            ElseIf select2 = "P501" Then
                WebView21.CoreWebView2.Navigate(URL401)      'Radio再生ページ
            ElseIf select2 = "P502" Then
                WebView21.CoreWebView2.Navigate(URL402)      'Radio再生ページ
            ElseIf select2 = "P503" Then
                WebView21.CoreWebView2.Navigate(URL403)      'Radio再生ページ
            ElseIf select2 = "P504" Then
                WebView21.CoreWebView2.Navigate(URL404)      'Radio再生ページ
            ElseIf select2 = "P511" Then
                ' P511 and P512 map to URL405 and URL406, even though they are listed before P505
                ' in ComboBox1.
                WebView21.CoreWebView2.Navigate(URL405)      'Radio再生ページ
            ElseIf select2 = "P512" Then
                WebView21.CoreWebView2.Navigate(URL406)      'Radio再生ページ
            ElseIf select2 = "P505" Then
                WebView21.CoreWebView2.Navigate(URL407)      'Radio再生ページ
            ElseIf select2 = "P506" Then
                WebView21.CoreWebView2.Navigate(URL408)      'Radio再生ページ
            ElseIf select2 = "P507" Then
                WebView21.CoreWebView2.Navigate(URL409)      'Radio再生ページ
            ElseIf select2 = "P508" Then
                WebView21.CoreWebView2.Navigate(URL410)      'Radio再生ページ
            ElseIf select2 = "P509" Then
                WebView21.CoreWebView2.Navigate(URL411)      'Radio再生ページ
            ElseIf select2 = "P510" Then
                WebView21.CoreWebView2.Navigate(URL412)      'Radio再生ページ
            ElseIf select2 = "P601" Then
                WebView21.CoreWebView2.Navigate(URL504)      'Radio再生ページ
            ElseIf select2 = "P602" Then
                WebView21.CoreWebView2.Navigate(URL505)      'Radio再生ページ
            ElseIf select2 = "P603" Then
                WebView21.CoreWebView2.Navigate(URL501)      'Radio再生ページ
            ElseIf select2 = "P604" Then
                WebView21.CoreWebView2.Navigate(URL502)      'Radio再生ページ
            ElseIf select2 = "P605" Then
                WebView21.CoreWebView2.Navigate(URL503)      'Radio再生ページ
            ElseIf select2 = "P606" Then
                WebView21.CoreWebView2.Navigate(URL506)      'Radio再生ページ
            ElseIf select2 = "P607" Then
                WebView21.CoreWebView2.Navigate(URL507)      'Radio再生ページ
            ElseIf select2 = "P608" Then
                WebView21.CoreWebView2.Navigate(URL508)      'Radio再生ページ
            ElseIf select2 = "P609" Then
                WebView21.CoreWebView2.Navigate(URL509)      'Radio再生ページ
            ElseIf select2 = "P610" Then
                WebView21.CoreWebView2.Navigate(URL510)      'Radio再生ページ
            ElseIf select2 = "P611" Then
                WebView21.CoreWebView2.Navigate(URL511)      'Radio再生ページ
            ElseIf select2 = "P612" Then
                WebView21.CoreWebView2.Navigate(URL512)      'Radio再生ページ
            ElseIf select2 = "P613" Then
                WebView21.CoreWebView2.Navigate(URL513)      'Radio再生ページ
            ElseIf select2 = "P614" Then
                WebView21.CoreWebView2.Navigate(URL514)      'Radio再生ページ
            ElseIf select2 = "P615" Then
                WebView21.CoreWebView2.Navigate(URL515)      'Radio再生ページ
            ElseIf select2 = "P616" Then
                WebView21.CoreWebView2.Navigate(URL516)      'Radio再生ページ
            ElseIf select2 = "P701" Then
                WebView21.CoreWebView2.Navigate(URL517)      'Radio再生ページ
            ElseIf select2 = "P702" Then
                WebView21.CoreWebView2.Navigate(URL518)      'Radio再生ページ
            ElseIf select2 = "P703" Then
                WebView21.CoreWebView2.Navigate(URL519)      'Radio再生ページ
            ElseIf select2 = "P704" Then
                WebView21.CoreWebView2.Navigate(URL520)      'Radio再生ページ
            ElseIf select2 = "P705" Then
                WebView21.CoreWebView2.Navigate(URL521)      'Radio再生ページ
            ElseIf select2 = "P706" Then
                WebView21.CoreWebView2.Navigate(URL522)      'Radio再生ページ
            ElseIf select2 = "P707" Then
                WebView21.CoreWebView2.Navigate(URL523)      'Radio再生ページ
            ElseIf select2 = "P708" Then
                WebView21.CoreWebView2.Navigate(URL524)      'Radio再生ページ
            ElseIf select2 = "P709" Then
                WebView21.CoreWebView2.Navigate(URL525)      'Radio再生ページ
            ElseIf select2 = "P710" Then
                WebView21.CoreWebView2.Navigate(URL526)      'Radio再生ページ
            ElseIf select2 = "P711" Then
                WebView21.CoreWebView2.Navigate(URL527)      'Radio再生ページ
            ElseIf select2 = "P712" Then
                WebView21.CoreWebView2.Navigate(URL528)      'Radio再生ページ
            ElseIf select2 = "P713" Then
                WebView21.CoreWebView2.Navigate(URL529)      'Radio再生ページ
            ElseIf select2 = "P714" Then
                WebView21.CoreWebView2.Navigate(URL530)      'Radio再生ページ
            ElseIf select2 = "P715" Then
                WebView21.CoreWebView2.Navigate(URL531)      'Radio再生ページ
            ElseIf select2 = "P716" Then
                WebView21.CoreWebView2.Navigate(URL532)      'Radio再生ページ
            ElseIf select2 = "P717" Then
                WebView21.CoreWebView2.Navigate(URL533)      'Radio再生ページ
            ElseIf select2 = "P718" Then
                WebView21.CoreWebView2.Navigate(URL534)      'Radio再生ページ
            ElseIf select2 = "P719" Then
                WebView21.CoreWebView2.Navigate(URL535)      'Radio再生ページ
            End If

            ' Gives the station page two seconds to load before its play button is searched for by
            ' class name.
            Await Task.Delay(2000)              'Wait
            '1 Play開始
            Await WebView21.ExecuteScriptAsync("document.getElementsByClassName('play-radio item btn btn--primary btn--x-large btn--play')[0].click()")                 'Playボタンをクリック
            Await Task.Delay(1000)              'Wait
            ' Clicks the first element carrying the policy-accept classes, one second after the
            ' play click. Its result is awaited but never inspected.
            Await WebView21.ExecuteScriptAsync("document.getElementsByClassName('btn btn--primary btn--medium js-policy-accept')[0].click();")  '開始ボタンをクリック
            ' Ends the combo-box path here so the single-station tail below, which shows rName,
            ' does not also run.
            Exit Sub
        End If

        '2.1Single station選択？

        Form11.StartPosition = FormStartPosition.Manual
        ' Reached only from the fixed radio-button branches. Form11 is placed at the same position
        ' as in the combo-box path.
        Form11.Location = New Point(0, 550)
        ' rName is the value set by the matching radio-button branch above, so Form11 names the
        ' station that was actually navigated to.
        Form11.Label2.Text = My.Settings.rName
        Form11.Show()                                       '2.1.1証明書 Even Click rName

        ' Same two-second allowance for the page as in the combo-box path. This path has no login
        ' step before the play click.
        Await Task.Delay(2000)              'Wait

        '2.1.1Single STALTボタンクリック

        Await WebView21.ExecuteScriptAsync("document.getElementsByClassName('play-radio item btn btn--primary btn--x-large btn--play')[0].click()")                 'Playボタンをクリック
        Await Task.Delay(1000)              'Wait
        ' Same play-then-accept click pair as the combo-box path. If either element is missing,
        ' the script finds nothing to click and the handler still completes normally.
        Await WebView21.ExecuteScriptAsync("document.getElementsByClassName('btn btn--primary btn--medium js-policy-accept')[0].click();")  '開始ボタンをクリック

    End Sub

End Class
