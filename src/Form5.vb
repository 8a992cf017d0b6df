Imports CoreAudioApi
Imports Microsoft.Web.WebView2.Core
Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These designer-declared controls are wired up here: Form5_Load checks CheckBox1 and
    ''' RadioButton1 and fills ComboBox1. RadioButton1 decides whether Button5 opens a page,
    ''' ComboBox1 supplies the station code Button5 routes on, ComboBox2 takes the first keyboard
    ''' focus, and WebView21 is the embedded browser that InitializeAsync starts and Button2 blanks.
    ''' </summary>
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents WebView21 As Microsoft.Web.WebView2.WinForms.WebView2

    ''' <summary>
    ''' InitializeAsync is started first but not awaited, so the rest of this handler (control
    ''' defaults, window buttons, list filling) runs before CoreWebView2 exists. RadioButton1 is
    ''' checked by default, so Button5 opens a page without any further choice by the user.
    ''' </summary>
    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitializeAsync()
        CheckBox1.Checked = True
        RadioButton1.Checked = True
        ' Focus goes to ComboBox2 rather than to the station list in ComboBox1.
        Me.ActiveControl = ComboBox2
        ' These lines invert the designer settings rather than set fixed values, so changing a
        ' designer default reverses what the user sees.
        MaximizeBox = Not MaximizeBox
        MinimizeBox = Not MinimizeBox
        ControlBox = Not ControlBox

        ' Only the leading code of each entry is read when a station is opened. The rest of the
        ' text is only shown to the user.
        ComboBox1.Items.Add("L101北海道：58FM ABASHIRI")
        ' Each entry keeps the same shape: a four-character code, then the area, a full-width
        ' colon and the display text. Entries are appended in this order, and Button5 reads only
        ' the code, so reordering or inserting entries changes only what the user sees.
        ComboBox1.Items.Add("L102北海道：74FHりーべる")
        ComboBox1.Items.Add("L103北海道：45ねむろ")
        ComboBox1.Items.Add("L104北海道：29FMくしろ")
        ComboBox1.Items.Add("L105北海道：16FM JAGA")
        ComboBox1.Items.Add("L106北海道：38FM WING")
        ComboBox1.Items.Add("L107北海道：44radio WS FM dramacity")
        ComboBox1.Items.Add("L108北海道：05三角山放送局")
        ComboBox1.Items.Add("L109北海道：90FMアップル")
        ComboBox1.Items.Add("L110北海道：15FMメイプル")
        ComboBox1.Items.Add("L111北海道：34ラジオカロスサッポロ")
        ComboBox1.Items.Add("L112北海道：87wi-radio")
        ComboBox1.Items.Add("L113北海道：32さっぽろ村ラジオ")
        ComboBox1.Items.Add("L201東北：79BeFM")
        ComboBox1.Items.Add("L202東北：50カシオペアFM")
        ComboBox1.Items.Add("L203東北：17ラジオもりおか")
        ComboBox1.Items.Add("L204東北：97みやこハーバーラジオ")
        ComboBox1.Items.Add("L205東北：94ラジオ気仙沼")
        ComboBox1.Items.Add("L206東北：37ラジオ石巻")
        ComboBox1.Items.Add("L207東北：56BAY WAVE")
        ComboBox1.Items.Add("L208東北：07RADIO3")
        ComboBox1.Items.Add("L209東北：18fmいずみ")
        ComboBox1.Items.Add("L210東北：92なとらじ801")
        ComboBox1.Items.Add("L211東北：25ラジオおおだて")
        ComboBox1.Items.Add("L212東北：89鹿角きりたんぽFM")
        ComboBox1.Items.Add("L213東北：14FM椿台")
        ComboBox1.Items.Add("L214東北：76横手かまくらFM")
        ComboBox1.Items.Add("L215東北：30FMゆーとぴあ")
        ComboBox1.Items.Add("L216東北：19FM-MotCom")
        ComboBox1.Items.Add("L217東北：20郡山コミュニティKOCOラジ")
        ComboBox1.Items.Add("L218東北：09FMいわき")
        ComboBox1.Items.Add("L301関東：23FMひたち")
        ComboBox1.Items.Add("L302関東：75たかはぎFM")
        ComboBox1.Items.Add("L303関東：22FMぱるるん")
        ComboBox1.Items.Add("L304関東：21FMうしくうれしく放送")
        ComboBox1.Items.Add("L305関東：43まえばしCITY FM")
        ComboBox1.Items.Add("L306関東：08REDS WAVE")
        ComboBox1.Items.Add("L307関東：02フラワーラジオ")
        ComboBox1.Items.Add("L308関東：35FM Kawaguchi")
        ComboBox1.Items.Add("L309関東：96ハローハピー・こしがやFM")
        ComboBox1.Items.Add("L310関東：26775ライブリーFM")
        ComboBox1.Items.Add("L311関東：◆不可31かつしかFM")
        ComboBox1.Items.Add("L312関東：42中央FM")
        ComboBox1.Items.Add("L313関東：36レインボータウンFM")
        ComboBox1.Items.Add("L314関東：27FM世田谷")
        ComboBox1.Items.Add("L315関東：51コマラジ")
        ComboBox1.Items.Add("L316関東：39調布FM")
        ComboBox1.Items.Add("L317関東：59ラジオフチューズ")
        ComboBox1.Items.Add("L318関東：33FMたちかわ")
        ComboBox1.Items.Add("L319関東：81Tokyo Star Radio(八王子FM)")
        ComboBox1.Items.Add("L320関東：46かわさきFM")
        ComboBox1.Items.Add("L321関東：65マリンFM")
        ComboBox1.Items.Add("L322関東：64FM戸塚")
        ComboBox1.Items.Add("L323関東：◆不可80FMさがみ")
        ComboBox1.Items.Add("L324関東：57FMカオン")
        ComboBox1.Items.Add("L325関東：◆不可28湘南ビーチFM")
        ComboBox1.Items.Add("L326関東：47FMふっかちゃん")
        ComboBox1.Items.Add("L401東海：◆不可62Caio!")
        ComboBox1.Items.Add("L402東海：04MID FM")
        ComboBox1.Items.Add("L403東海：40FMEGAOおかざき")
        ComboBox1.Items.Add("L501北信越：01FM N1 金沢")
        ComboBox1.Items.Add("L502北信越：06ラジオ・ミュー ")
        ComboBox1.Items.Add("L503北信越：12敦賀FM")
        ComboBox1.Items.Add("L504北信越：◆不可86あずみ野FM")
        ComboBox1.Items.Add("L601近畿：71RADIO MIX KYOTO　")
        ComboBox1.Items.Add("L602近畿：82京都三条ラジオカフェ")
        ComboBox1.Items.Add("L603近畿：63FMおとくに")
        ComboBox1.Items.Add("L604近畿：◆不可49FMひらかた")
        ComboBox1.Items.Add("L605近畿：◆不可75YES-fm")
        ComboBox1.Items.Add("L606近畿：67FM aiai 尼崎")
        ComboBox1.Items.Add("L607近畿：78BAN-BANラジオ")
        ComboBox1.Items.Add("L608近畿：◆不可41FM GENKI")
        ComboBox1.Items.Add("L609近畿：13FMジャングル")
        ComboBox1.Items.Add("L701中国四国：53DARAZ FM")
        ComboBox1.Items.Add("L702中国四国：10FMびざん")
        ComboBox1.Items.Add("L703中国四国：24FM 815高松")
        ComboBox1.Items.Add("L704中国四国：70FM SUN")
        ComboBox1.Items.Add("L801九州：52AIR STATION HIBIKI")
        ComboBox1.Items.Add("L802九州：85CHOKUラジ")
        ComboBox1.Items.Add("L803九州：88FMのべおか")
        ComboBox1.Items.Add("L804九州：72たつごう")
        ComboBox1.Items.Add("L805九州：54あまみFM")
        ComboBox1.Items.Add("L806九州：77COMIxTEN 福岡")
        ComboBox1.Items.Add("L807九州：80せとラジ 奄美")
        ComboBox1.Items.Add("L808沖縄：95FMやんばる")
        ComboBox1.Items.Add("L809沖縄：11FMうるま　")
        ComboBox1.Items.Add("L810沖縄：03FMニライ　55FMよなばる")
        ComboBox1.Items.Add("L811沖縄：91ハートFMなんじょう　77FMくめじま")
        ComboBox1.Items.Add("L812沖縄：◆不可93FMぎのわん")
        ComboBox1.Items.Add("L813沖縄：98ぎのわんシティFM")
        ComboBox1.Items.Add("L814沖縄：68fm那覇")
        ComboBox1.Items.Add("L815沖縄：55FMよなばる")
        ComboBox1.Items.Add("L816沖縄：83FMとよみ")
        ComboBox1.Items.Add("L817沖縄：69FMいしがきサンサンラジオ")
        ' Only these W codes have their own branch in Button5. An L entry, and any code not listed
        ' there, falls through to the ListenRadio site, so a new station with its own page needs
        ' both an entry here and a branch there.
        ComboBox1.Items.Add("W101東京：OTTAVA(YouTubeLive)")
        ComboBox1.Items.Add("W102東京：超!A&G(文化放送)")
        ComboBox1.Items.Add("W108東京：OTTAVA(ottava.jp)")
        ' This prompt is not one of the items, so SelectedItem stays Nothing until the user picks
        ' an entry.
        ComboBox1.Text = "   Select ListenRadio+Others !"

    End Sub

    ''' <summary>
    ''' Button2 closes the helper and player processes, disposes Form6 to Form8 and blanks the
    ''' embedded view, but leaves this form open. Button3 and Button4 run the same process cleanup,
    ''' then restart the application or close Form1.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' GetProcessesByName matches every process with this name on the machine, not just ones
        ' this program started.
        Dim ps() As Process = Process.GetProcessesByName("chromedriver")

        For Each ChrDri As Process In ps
            ' chromedriver is terminated outright. The programs below are only asked to close
            ' through their main window, so one without a main window, or one that ignores the
            ' request, keeps running.
            ChrDri.Kill()
            ChrDri.CloseMainWindow()
        Next

        ' Each GetProcessesByName call takes a snapshot, so a process started after the call is
        ' not touched. An empty array skips its loop. CloseMainWindow returns False when there is
        ' no main window, and that result is ignored here, so nothing reports a program that
        ' stayed open.
        Dim ps2() As Process = Process.GetProcessesByName("chrome")
        For Each Chr As Process In ps2
            Chr.CloseMainWindow()
        Next

        ' Referencing a default form instance creates one if none exists, so these calls are valid
        ' even when the form was never shown.
        Form6.Focus()
        ' Closing a shown modeless form disposes it. The next reference to Form6, Form7 or Form8
        ' through its default instance then gets a fresh form, not the old one with its state.
        Form6.Close()
        Form7.Focus()
        Form7.Close()
        Form8.Focus()
        Form8.Close()
        ' The remaining players and browsers are handled one name at a time, and each list is
        ' independent of the others. Adding a program means adding another lookup and loop in
        ' Button2, Button3 and Button4 alike.
        Dim ps3() As Process = Process.GetProcessesByName("PotPlayerMini64")
        For Each Ppm As Process In ps3
            Ppm.CloseMainWindow()
        Next
        Dim ps4() As Process = Process.GetProcessesByName("wmplayer")
        For Each Wmp As Process In ps4
            Wmp.CloseMainWindow()
        Next
        Dim ps5() As Process = Process.GetProcessesByName("iexplore")
        For Each IE As Process In ps5
            IE.CloseMainWindow()
        Next
        Dim ps6() As Process = Process.GetProcessesByName("msedge")
        For Each Edg As Process In ps6
            Edg.CloseMainWindow()
        Next
        Dim ps7() As Process = Process.GetProcessesByName("RadikoPlayer")
        For Each Rdk As Process In ps7
            Rdk.CloseMainWindow()
        Next

        ' CoreWebView2 is Nothing until InitializeAsync has finished; until then the view shows
        ' nothing and there is nothing to blank.
        WebView21.CoreWebView2?.Navigate("about:blank")

    End Sub

    ''' <summary>
    ''' The process cleanup here matches Button2's, except that Form6 to Form8 and the embedded view
    ''' are left alone, because the whole application is about to restart.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim ps() As Process = Process.GetProcessesByName("chromedriver")

        For Each ChrDri As Process In ps
            ChrDri.Kill()
            ChrDri.CloseMainWindow()
        Next

        Dim ps2() As Process = Process.GetProcessesByName("chrome")
        For Each Chr As Process In ps2
            Chr.CloseMainWindow()
        Next
        Dim ps3() As Process = Process.GetProcessesByName("PotPlayerMini64")
        For Each Ppm As Process In ps3
            Ppm.CloseMainWindow()
        Next
        Dim ps4() As Process = Process.GetProcessesByName("wmplayer")
        For Each Wmp As Process In ps4
            Wmp.CloseMainWindow()
        Next
        Dim ps5() As Process = Process.GetProcessesByName("iexplore")
        For Each IE As Process In ps5
            IE.CloseMainWindow()
        Next
        Dim ps6() As Process = Process.GetProcessesByName("msedge")
        For Each Edg As Process In ps6
            Edg.CloseMainWindow()
        Next
        Dim ps7() As Process = Process.GetProcessesByName("RadikoPlayer")
        For Each Rdk As Process In ps7
            Rdk.CloseMainWindow()
        Next

        ' Application.Restart starts a new instance only if no open form cancels its closing.
        Me.Close()
        ' Restart shuts down the running instance and starts a new one with the same command line,
        ' so Form5_Load runs again and rebuilds the list and its defaults.
        Application.Restart()

    End Sub

    ''' <summary>
    ''' The process cleanup here is the same as in Button2 and Button3. Then Form1 is closed instead
    ''' of this form.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim ps() As Process = Process.GetProcessesByName("chromedriver")

        For Each ChrDri As Process In ps
            ChrDri.Kill()
            ChrDri.CloseMainWindow()
        Next

        Dim ps2() As Process = Process.GetProcessesByName("chrome")
        For Each Chr As Process In ps2
            Chr.CloseMainWindow()
        Next
        Dim ps3() As Process = Process.GetProcessesByName("PotPlayerMini64")
        For Each Ppm As Process In ps3
            Ppm.CloseMainWindow()
        Next
        Dim ps4() As Process = Process.GetProcessesByName("wmplayer")
        For Each Wmp As Process In ps4
            Wmp.CloseMainWindow()
        Next
        Dim ps5() As Process = Process.GetProcessesByName("iexplore")
        For Each IE As Process In ps5
            IE.CloseMainWindow()
        Next
        Dim ps6() As Process = Process.GetProcessesByName("msedge")
        For Each Edg As Process In ps6
            Edg.CloseMainWindow()
        Next
        Dim ps7() As Process = Process.GetProcessesByName("RadikoPlayer")
        For Each Rdk As Process In ps7
            Rdk.CloseMainWindow()
        Next

        ' Form1 is reached through its default instance, so the call is valid even if Form1 was
        ' never shown.
        Form1.Close()

    End Sub

    ''' <summary>
    ''' Nothing happens unless RadioButton1 is checked. Each URL is handed to Process.Start, which
    ''' opens it through the shell rather than in WebView21.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        'Start URL
        If RadioButton1.Checked() = True Then
            ' SelectedItem is Nothing when the user has typed over the prompt or has chosen
            ' nothing. Strings.Left then returns an empty string, which matches no W code and
            ' reaches the last branch, so ListenRadio opens.
            Dim vTemp As String = Me.ComboBox1.SelectedItem
            ' The first four characters are the routing key, so each entry must start with its
            ' four-character code. For example, "W102東京：超!A&G(文化放送)" gives "W102".
            Dim vResult = Microsoft.VisualBasic.Strings.Left(vTemp, 4)
            ' Codes are compared as whole four-character strings. For example,
            ' "W108東京：OTTAVA(ottava.jp)" gives "W108" and opens ottava.jp, while
            ' "L305関東：43まえばしCITY FM" gives "L305" and matches none of the W tests.
            If vResult = "W101" Then
                Process.Start("https://www.youtube.com/user/ottavajapan")
            ElseIf vResult = "W102" Then
                Process.Start("http://www.agqr.jp/")
            ElseIf vResult = "W108" Then
                Process.Start("http://ottava.jp/")
            ElseIf vResult <> "W101" Or vResult <> "W102" Or vResult <> "W108" Or vResult <> "W110" Then
                Process.Start("http://listenradio.jp/")
            End If
        Else : End If
    End Sub

    Private Sub Label48_Click(sender As Object, e As EventArgs) Handles Label48.Click

    End Sub

    ''' <summary>
    ''' An Async Sub cannot be awaited, so callers get no signal when CoreWebView2 becomes usable.
    ''' Passing Nothing uses the default environment.
    ''' </summary>
    Public Async Sub InitializeAsync()
        ' If the WebView2 runtime cannot start, the exception is raised from this Async Sub on the
        ' UI thread and never reaches Form5_Load. CoreWebView2 then stays Nothing, and Button2's
        ' null-conditional navigation keeps doing nothing.
        Await WebView21.EnsureCoreWebView2Async(Nothing)
    End Sub
End Class
