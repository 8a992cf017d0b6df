''' <summary>
''' Checks the ListenRadio form, Form5. Starting an entry navigates WebView2 to the portal, clicks
''' the tab for the entry's region, then clicks the channel carrying the entry's id, and shows the
''' entry on Form6. The tests compare the WebView2 lines collected by Run, and also cover a double
''' click and stopping a newly created form.
''' </summary>
Public Class ListenRadioTests

    <Fact>
    Public Sub LocalStationOpensThePortalThenClicksItsRegionTabAndChannel()
        Dim printed = Run(Sub()
                              Dim listen = Forms.Form5
                              listen.Show()
                              listen.ComboBox1.SelectedItem = "L101北海道：58FM ABASHIRI"
                              Click(listen.Button1)
                              Assert.Equal("L101北海道：58FM ABASHIRI", Forms.Form6.Label2.Text)
                          End Sub)
        ' The channel id is specific to the entry, so L101 gives 30058, and the tab follows the
        ' region named in the entry.
        Assert.Equal({"WebView2 navigate https://listenradio.jp/",
                      "WebView2 script document.querySelector('[data-tab=""ch-hokkaido""]').click();",
                      "WebView2 script document.querySelector('.clickableCh[data-channel-id=""30058""]').click();"}, printed)
    End Sub

    <Fact>
    Public Sub StationOfAnotherRegionClicksOnlyItsOwnTab()
        Dim printed = Run(Sub()
                              Dim listen = Forms.Form5
                              listen.Show()
                              listen.ComboBox1.SelectedItem = "L201東北：79BeFM"
                              Click(listen.Button1)
                          End Sub)
        Assert.Equal({"WebView2 navigate https://listenradio.jp/",
                      "WebView2 script document.querySelector('[data-tab=""ch-tohoku""]').click();",
                      "WebView2 script document.querySelector('.clickableCh[data-channel-id=""30079""]').click();"}, printed)
    End Sub

    <Fact>
    Public Sub EachStationClicksItsOwnChannel()
        ' Each pair holds an entry and the channel id its script must carry. Only the last line is
        ' checked, leaving the navigate and tab lines to the tests above.
        For Each station In {({"L109北海道：90FMアップル", "30090"}), ({"L207東北：56BAY WAVE", "30056"})}
            Dim printed = Run(Sub()
                                  Dim listen = Forms.Form5
                                  listen.Show()
                                  listen.ComboBox1.SelectedItem = station(0)
                                  Click(listen.Button1)
                              End Sub)
            Assert.Equal($"WebView2 script document.querySelector('.clickableCh[data-channel-id=""{station(1)}""]').click();", printed.Last())
        Next
    End Sub

    <Fact>
    Public Sub ASecondClickWhileARunWaitsStartsNoSecondRun()
        Dim printed = Run(Sub()
                              Dim listen = Forms.Form5
                              listen.Show()
                              listen.ComboBox1.SelectedItem = "L201東北：79BeFM"
                              ' Both clicks happen before any pumping. Exactly three lines (one
                              ' navigate, one tab, one channel) show that the second click started
                              ' no second run, and the button must be enabled again afterwards.
                              Click(listen.Button1, 2)
                              Assert.True(listen.Button1.Enabled)
                          End Sub)
        Assert.Equal(3, printed.Length)
    End Sub

    <Fact>
    Public Sub StopBlanksTheViewOfANewForm()
        Dim printed = Run(Sub()
                              ' Setting the default instance to Nothing makes the next Forms.Form5
                              ' access build a new form. Stop then acts on a view that has never
                              ' navigated, and it only navigates to about:blank.
                              Forms.Form5 = Nothing
                              Forms.Form5.Show()
                              Forms.Form5.Button2.PerformClick()
                          End Sub)
        Assert.Equal({"WebView2 navigate about:blank"}, printed)
    End Sub

End Class
