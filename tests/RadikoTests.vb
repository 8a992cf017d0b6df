''' <summary>
''' Checks the radiko form, Form3. Starting a station navigates WebView2 to its live page, then runs
''' the Play and Accept scripts, and shows the station on Form11; premium members go through a login
''' sequence first. The station comes either from a station radio button or, when RadioButton14 is
''' set, from ComboBox1. RadioButton16 and RadioButton17 choose between listening without login and
''' logging in first. The login fields and these options persist through My.Settings and are
''' reloaded by a new instance after Close.
''' </summary>
Public Class RadikoTests
    ''' <summary>
    ''' This script clicks the first element that carries the play button's classes. Every start
    ''' tested here ends with this line followed by Accept.
    ''' </summary>
    Private Const Play = "WebView2 script document.getElementsByClassName('play-radio item btn btn--primary btn--x-large btn--play')[0].click()"
    ''' <summary>
    ''' This script clicks the first policy accept button.
    ''' </summary>
    Private Const Accept = "WebView2 script document.getElementsByClassName('btn btn--primary btn--medium js-policy-accept')[0].click();"

    <Fact>
    Public Sub StationButtonOpensItsPageThenClicksPlayAndAccept()
        Dim printed = Run(Sub()
                              Dim radiko = Forms.Form3
                              radiko.Show()
                              ' RadioButton7 picks a fixed station without using the combo box.
                              ' The start stores that entry in My.Settings.rName, and Form11's
                              ' label must match the stored value.
                              radiko.RadioButton7.Checked = True
                              Click(radiko.Button1)
                              Assert.Equal("P208関東：TBSラジオ(東京)", NetRadioSmall.My.Settings.rName)
                              Assert.Equal(NetRadioSmall.My.Settings.rName, Forms.Form11.Label2.Text)
                          End Sub)
        ' The live URL begins with a capital H. Because the exact string is compared, that casing
        ' must stay as the form builds it.
        Assert.Equal({"WebView2 navigate Https://radiko.jp/#!/live/TBS", Play, Accept}, printed)
    End Sub

    <Fact>
    Public Sub AllStationsAsLocalListenerOpenTheListedStationWithoutLogin()
        Dim printed = Run(Sub()
                              Dim radiko = Forms.Form3
                              radiko.Show()
                              ' RadioButton14 makes the start use ComboBox1's entry. RadioButton16
                              ' avoids the login steps that the premium test below expects.
                              radiko.RadioButton14.Checked = True
                              radiko.RadioButton16.Checked = True
                              radiko.ComboBox1.SelectedItem = "P501近畿：MBSラジオ(大阪)"
                              Click(radiko.Button1)
                              Assert.Equal("P501近畿：MBSラジオ(大阪)", Forms.Form11.Label2.Text)
                          End Sub)
        Assert.Equal({"WebView2 navigate Https://radiko.jp/#!/live/MBS", Play, Accept}, printed)
    End Sub

    <Fact>
    Public Sub EachListedStationOpensItsOwnPage()
        Dim printed = Run(Sub()
                              Dim radiko = Forms.Form3
                              radiko.Show()
                              radiko.RadioButton14.Checked = True
                              radiko.RadioButton16.Checked = True
                              For Each entry In {"P303信越：YBS RADIO(山梨)", "P405中部：ZIP-FM(愛知)", "P719沖縄：FM 沖縄(沖縄)"}
                                  radiko.ComboBox1.SelectedItem = entry
                                  Click(radiko.Button1)
                              Next
                          End Sub)
        ' Only navigate lines are compared, which filters out Play and Accept. The live id is not
        ' always the station's text; for example, the 沖縄 entry maps to FM_OKINAWA.
        Assert.Equal({"WebView2 navigate Https://radiko.jp/#!/live/YBS",
                      "WebView2 navigate Https://radiko.jp/#!/live/ZIP-FM",
                      "WebView2 navigate Https://radiko.jp/#!/live/FM_OKINAWA"},
                     printed.Where(Function(line) line.StartsWith("WebView2 navigate")))
    End Sub

    <Fact>
    Public Sub AllStationsAsPremiumMemberLogInBeforeTheStationPage()
        Dim printed = Run(Sub()
                              Dim radiko = Forms.Form3
                              radiko.Show()
                              radiko.RadioButton14.Checked = True
                              radiko.RadioButton17.Checked = True
                              ' The expected lines only focus the email and password fields; the
                              ' typed values appear in no script.
                              radiko.TextBox1.Text = "listener@example.jp"
                              radiko.TextBox2.Text = "secret"
                              radiko.ComboBox1.SelectedItem = "P501近畿：MBSラジオ(大阪)"
                              Click(radiko.Button1)
                          End Sub)
        ' The login steps run in a fixed order: the top page, the login page, go-forward, a dialog
        ' button click, focusing both fields, submitting the form, go-forward again, and only then
        ' the station page with Play and Accept.
        Assert.Equal({"WebView2 navigate https://radiko.jp/",
                      "WebView2 navigate https://radiko.jp/member/login",
                      "WebView2 go-forward",
                      "WebView2 script document.querySelector('body > div.MuiDialog-root > div.MuiDialog-container.MuiDialog-scrollPaper > div > div > button').click();",
                      "WebView2 script document.getElementsByName('email')[0].focus();",
                      "WebView2 script document.getElementsByName('password')[0].focus();",
                      "WebView2 script document.querySelector('#__next > div > div.Layout_contents_wrapper__u8CEc > div > div > form > button').click();",
                      "WebView2 go-forward",
                      "WebView2 navigate Https://radiko.jp/#!/live/MBS", Play, Accept}, printed)
    End Sub

    <Fact>
    Public Sub SetButtonsAndClosingStoreTheLoginForTheNextForm()
        Run(Sub()
                Dim radiko = Forms.Form3
                radiko.Show()
                radiko.TextBox1.Text = "listener@example.jp"
                ' Button6 writes TextBox1 to My.Settings.IDz and Button7 writes TextBox2 to PWz
                ' straight away, without waiting for Close.
                radiko.Button6.PerformClick()
                Assert.Equal("listener@example.jp", NetRadioSmall.My.Settings.IDz)
                radiko.TextBox2.Text = "p+w(1)"
                radiko.Button7.PerformClick()
                Assert.Equal("p+w(1)", NetRadioSmall.My.Settings.PWz)

                ' TextBox1 and RadioButton16 are changed without pressing a set button. The new
                ' instance still shows both changes, so Close saves them too, while the password
                ' comes from the earlier Button7 save.
                radiko.TextBox1.Text = "other@example.jp"
                radiko.RadioButton16.Checked = True
                radiko.Close()
                Dim again = Forms.Form3
                again.Show()
                ' Closing disposes the default instance, so Forms.Form3 yields a new form that
                ' must fill its fields from the stored settings.
                Assert.NotSame(radiko, again)
                Assert.Equal("other@example.jp", again.TextBox1.Text)
                Assert.Equal("p+w(1)", again.TextBox2.Text)
                Assert.True(again.RadioButton16.Checked)
                Assert.False(again.RadioButton17.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub StopClosesNowPlayingAndStopsThePlayerAndTheView()
        Dim printed = Run(Sub()
                              Dim radiko = Forms.Form3
                              radiko.Show()
                              Dim nowPlaying = Forms.Form11
                              nowPlaying.Show()
                              ' Stop disposes Form11, clicks the element with the stop button's
                              ' classes, which are the play classes with btn--stop in place of
                              ' btn--play, and then stops WebView2.
                              radiko.Button2.PerformClick()
                              Assert.True(nowPlaying.IsDisposed)
                          End Sub)
        Assert.Equal({"WebView2 script document.getElementsByClassName('play-radio item btn btn--primary btn--x-large btn--stop')[0].click()",
                      "WebView2 stop"}, printed)
    End Sub

End Class
