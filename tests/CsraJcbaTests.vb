''' <summary>
''' Checks the community-station form, Form4. With RadioButton1 set, a chosen entry's stream URL is
''' handed to the external player and the entry is shown on Form6. With RadioButton3 set, WebView2
''' is driven to a station page and its embedded player is clicked. Player calls are read back
''' through PlayerLines, which collects the lines the player command writes to a file. WebView2
''' actions are read back from the console lines that Run collects. Each test asserts on those lines
''' in their order.
''' </summary>
Public Class CsraJcbaTests
    ''' <summary>
    ''' This script enters the first radio player iframe, then the player UI's shadow root, and
    ''' clicks the first Material UI button there. The same exact line is expected both after a JCBA
    ''' start and on stop.
    ''' </summary>
    Private Const PlayerButton = "WebView2 script document.getElementsByClassName('radioPlayer__iframe')[0].contentWindow.document.getElementById('player_ui').shadowRoot.querySelector('.MuiButtonBase-root, .MuiIconButton-root').click()"

    <Fact>
    Public Sub CsraStartHandsTheStreamToPotPlayerAndShowsTheEntry()
        ' Two player lines are awaited because two entries are started. PlayerLines returns once
        ' the file holds two lines, or after ten seconds with whatever is there, so a missing call
        ' shows up as a shorter array in the final assert.
        Dim played = PlayerLines(2, Sub()
                                        Run(Sub()
                                                Dim csra = Forms.Form4
                                                csra.Show()
                                                csra.RadioButton1.Checked = True
                                                csra.ComboBox1.SelectedItem = "A001北海道：●三角山放送局(札幌市)"
                                                Click(csra.Button1)
                                                Assert.Equal("A001北海道：●三角山放送局(札幌市)", Forms.Form6.Label2.Text)
                                                ' The first entry is labelled ListenRadio even
                                                ' though it is started in CSRA mode, while the C029
                                                ' entry below is labelled CSRA. The status text
                                                ' therefore follows the chosen entry, and the
                                                ' leading full-width spaces are part of the expected
                                                ' text.
                                                Assert.Equal("　　ListenRadio 放送中", Forms.Form6.Label1.Text)

                                                csra.ComboBox1.SelectedItem = "C029関東：音/FMカオン(海老名市)"
                                                Click(csra.Button1)
                                                Assert.Equal("C029関東：音/FMカオン(海老名市)", Forms.Form6.Label2.Text)
                                                Assert.Equal("　　CSRA 放送中", Forms.Form6.Label1.Text)
                                            End Sub)
                                    End Sub)
        ' Order matters here: the lines are compared in the order the two clicks wrote them, one
        ' carrying an HLS playlist URL and one an mms URL.
        Assert.Equal({"PotPlayerMini64 play http://mtist.as.smartstream.ne.jp/30005/livestream/playlist.m3u8",
                      "PotPlayerMini64 play mms://hdv.nkansai.tv/kaon"}, played)
    End Sub

    <Fact>
    Public Sub EachCsraStationPlaysItsOwnStream()
        Dim entries = {"A010北海道：音/ラジオカロスサッポロ(札幌市)", "A014北海道：音/FMしろいし(札幌市)",
                       "A018北海道：●動画/さっぽろ村ラジオ(札幌市)", "A019北海道：●FMメイプル(北広島市)",
                       "C007関東：●かわさきFM(川崎市)", "D009東海：●FM EGAO(岡崎市)",
                       "E001信越：■FM++FM N1(野々市市)", "F020近畿：●FMおとくに(乙訓地域)"}
        ' One player line is awaited per entry. The entries span several regions and both URL
        ' kinds, so a wrong mapping for any one of them shows up as a wrong or shifted line.
        Dim played = PlayerLines(entries.Length, Sub()
                                                     Run(Sub()
                                                             Dim csra = Forms.Form4
                                                             csra.Show()
                                                             csra.RadioButton1.Checked = True
                                                             For Each entry In entries
                                                                 csra.ComboBox1.SelectedItem = entry
                                                                 Click(csra.Button1)
                                                             Next
                                                         End Sub)
                                                 End Sub)
        ' The expected lines follow the order of the entries above, one for each click.
        Assert.Equal({"PotPlayerMini64 play mms://hdv2.nkansai.tv/radiokaros",
                      "PotPlayerMini64 play mms://hdv5.nkansai.tv/shiroishi",
                      "PotPlayerMini64 play http://mtist.as.smartstream.ne.jp/30032/livestream/playlist.m3u8",
                      "PotPlayerMini64 play http://mtist.as.smartstream.ne.jp/30015/livestream/playlist.m3u8",
                      "PotPlayerMini64 play http://mtist.as.smartstream.ne.jp/30046/livestream/playlist.m3u8",
                      "PotPlayerMini64 play http://mtist.as.smartstream.ne.jp/30040/livestream/playlist.m3u8",
                      "PotPlayerMini64 play http://mtist.as.smartstream.ne.jp/30001/livestream/playlist.m3u8",
                      "PotPlayerMini64 play http://mtist.as.smartstream.ne.jp/30063/livestream/playlist.m3u8"}, played)
    End Sub

    <Fact>
    Public Sub JcbaStartOpensTheStationPageAndClicksItsPlayer()
        Dim printed = Run(Sub()
                              Dim jcba = Forms.Form4
                              jcba.Show()
                              ' RadioButton3 switches Form4 to its JCBA list, so the choice is
                              ' read from ComboBox3 instead of ComboBox1, and the label goes to
                              ' Form8 instead of Form6.
                              jcba.RadioButton3.Checked = True
                              jcba.ComboBox3.SelectedItem = "K101北海道：FMはな(北海道)"
                              Click(jcba.Button1)
                              Assert.Equal("K101北海道：FMはな(北海道)", Forms.Form8.Label2.Text)
                          End Sub)
        ' The start first navigates to the station's page and then runs the player-button script;
        ' no player process is involved.
        Assert.Equal({"WebView2 navigate https://www.jcbasimul.com/radio/700/", PlayerButton}, printed)
    End Sub

    <Fact>
    Public Sub StopClicksThePlayerButtonAndStopsTheView()
        Dim printed = Run(Sub()
                              Forms.Form4.Show()
                              ' Stop is pressed with nothing started. Both lines must be printed
                              ' before the body returns, because Run stops collecting output at
                              ' that point.
                              Forms.Form4.Button2.PerformClick()
                          End Sub)
        Assert.Equal({PlayerButton, "WebView2 stop"}, printed)
    End Sub

End Class
