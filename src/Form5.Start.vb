' Plays a station chosen in the combo box. The click handler reads the four-character code at the
' start of the selected item. It closes the companion forms and any running external player or
' browser windows, then loads the radio portal into the form's embedded WebView2 control. For a
' portal code it shows Form6, jumps by label to its region's block, and clicks that region's tab
' and then one channel entry through injected JavaScript, with fixed waits in between. For a web
' code it skips every region block and hands a stored address to Process.Start, and every route
' except the restart ends at Finish.
Imports Microsoft.Web.WebView2.Core
Imports CoreAudioApi

Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the station is picked. The first four characters of the selected item are its
    ''' code: "Lnnn" for a portal station, "Wnnn" for a web station. Each Await gives control back
    ''' to the form, so the button is disabled until the run ends: a second click can't start
    ''' another run while this one is still waiting.
    ''' </summary>
    Private Async Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' Text is the visible combo text and is read only for the restart check; later steps read
        ' SelectedItem instead, so the two can differ when the typed text doesn't match a list
        ' item.
        Dim txt As String = ComboBox1.Text
        ' Left returns the whole string when it is shorter than four characters, and an empty
        ' string for Nothing, so short or empty text just fails the comparison below instead of
        ' throwing.
        Dim lftxt As String = Microsoft.VisualBasic.Left(txt, 4)


        ' The restart needs both tests: three spaces followed by "S" as the first four characters,
        ' while RadioButton1 is checked. With the radio unchecked, the same item goes on to the
        ' playback branch, where its first character is neither "L" nor "W", and it walks every
        ' region block like any unmatched code.
        If RadioButton1.Checked = True And lftxt = "   S" Then
            MsgBox("Select Other NetRadio after Check !" & vbCrLf & vbCrLf & "=== ReStart ? ===")

            ' Closing the form and calling Application.Restart ends this run; nothing after the
            ' message box runs on this path, and Button1 is never disabled here.
            Me.Close()
            Application.Restart()

        Else
            ' Every route out of this branch passes through Finish, including each GoTo Finish and
            ' the web route, and Finish is the only place the button is turned back on; a new exit
            ' that bypasses Finish would leave it disabled.
            Button1.Enabled = False
            ' The three companion forms are closed before a new station starts, so a panel from
            ' the previous run isn't left open beside the new one; Form6 is shown again further
            ' down, and only for portal codes.
            Form6.Focus()
            Form6.Close()
            Form7.Focus()
            Form7.Close()
            Form8.Focus()
            Form8.Close()


            ' Each of these five loops asks every process with the given name to close its main
            ' window, as a user closing it would. CloseMainWindow only sends the request, so a
            ' process may still be running when the next step starts; a name with no running
            ' process yields an empty array and its loop does nothing.
            For Each proc As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName("PotPlayerMini64")
                proc.CloseMainWindow()

            Next proc

            For Each proc As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName("wmplayer")
                proc.CloseMainWindow()
            Next

            For Each proc As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName("iexplore")
                proc.CloseMainWindow()
            Next

            For Each proc As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName("msedge")
                proc.CloseMainWindow()
            Next

            For Each proc As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName("RadikoPlayer")
                proc.CloseMainWindow()
            Next


            ' The portal is loaded for every code, web codes included, because this assignment
            ' runs before the branch on the first letter; the tab and channel scripts later rely
            ' on this being the page in WebView21.
            WebView21.Source = New Uri("https://listenradio.jp")

            ' Setting Source doesn't wait for the page to load, so the later scripts depend on
            ' this and the other fixed delays rather than on a load event.
            Await Task.Delay(1000)

            ' The three addresses are used only at WebRadio, by W101, W102 and W108. Because they
            ' are assigned before the jump at the W test, they still hold their values when
            ' WebRadio runs; moving them below that jump would leave them Nothing on the web
            ' route.
            Dim youTubeUrl As String
            youTubeUrl = "https://www.youtube.com/channel/UCrmrlj7MTToUHUwhkLXLCKQ"

            Dim agPlayerUrl As String
            agPlayerUrl = "https://www.uniqueradio.jp/agplayer5/player.php"

            Dim ottavaUrl As String
            ottavaUrl = "http://ottava.jp/"


            Dim str As String
            Dim lftstr As String
            ' SelectedItem is Nothing when no list item is chosen, and Left then gives an empty
            ' string. An empty selection is therefore neither "L" nor "W": Form6 stays hidden, and
            ' the run continues into the region dispatch below.
            str = Me.ComboBox1.SelectedItem
            lftstr = Microsoft.VisualBasic.Left(str, 1)
            ' Only a leading "L" shows Form6, and its label gets the combo text so the panel names
            ' the station being tuned.
            If lftstr = "L" Then 'Local FM

                ' The Manual start position is what lets the Location set next take effect when
                ' the form is shown; the panel opens at the left edge, 550 pixels down.
                Form6.StartPosition = FormStartPosition.Manual
                Form6.Location = New Point(0, 550)

                Form6.Label2.Text = ComboBox1.Text

                Form6.Show()

            Else
                ' A "W" code jumps straight past every region block to WebRadio, so no tab or
                ' channel script runs for it.
                If lftstr = "W" Then
                    GoTo WebRadio
                End If

            End If

            ' HdKzu holds the four-character code that every region block compares after its tab
            ' click, so it must be set before the Select Case that picks the entry block.
            Dim Kazu As String
            Dim HdKzu As String
            Kazu = Me.ComboBox1.SelectedItem
            HdKzu = Microsoft.VisualBasic.Left(Kazu, 4)

            ' The Select only chooses where to enter the chain of region blocks. The blocks are
            ' laid out in order and fall into one another, so a code with no channel in its block
            ' goes on into the next region. Codes starting "L1" have no Case and fall straight
            ' into the Hokkaido block that follows. For example, "L203" jumps to ChTohoku, while
            ' an empty selection starts at Hokkaido and passes through every block.
            Select Case HdKzu
                Case "L201", "L202", "L203", "L204", "L205", "L206", "L207", "L208", "L209",
                     "L210", "L211", "L212", "L213", "L214", "L215", "L216", "L217", "L218"
                    GoTo ChTohoku
                Case "L301", "L302", "L303", "L304", "L305", "L306", "L307", "L308", "L309",
                     "L310", "L311", "L312", "L313", "L314", "L315", "L316", "L317", "L318",
                     "L319", "L320", "L321", "L322", "L323", "L324", "L325", "L326"
                    GoTo ChKanto
                Case "L401", "L402", "L403"
                    GoTo ChTohkai
                Case "L501", "L502", "L503", "L504"
                    GoTo ChHokushinetsu
                Case "L601", "L602", "L603", "L604", "L605", "L606", "L607", "L608", "L609"
                    GoTo ChKinki
                Case "L701", "L702", "L703", "L704"
                    GoTo ChChugokuShikoku
                Case "L801", "L802", "L803", "L804", "L805", "L806", "L807", "L808", "L809",
                     "L810", "L811", "L812", "L813", "L814", "L815", "L816", "L817"
                    GoTo ChKyushuOkinawa
            End Select

            'CH-Hokkaido
            Await Task.Delay(1000)

            ' Clicking the element with this data-tab attribute switches the portal's visible
            ' channel list. The channel selectors below are queried only after the three-second
            ' wait, so the list has time to appear; shortening that wait risks querying entries
            ' that aren't rendered yet.
            Await WebView21.ExecuteScriptAsync("document.querySelector('[data-tab=""ch-hokkaido""]').click();")

            Await Task.Delay(3000)

            ' Each branch clicks the element that has class clickableCh and the matching
            ' data-channel-id, then leaves for Finish. For regions other than Hokkaido, adding a
            ' station needs both a Case entry above and a branch in that region's block; a
            ' Hokkaido code needs only the branch here.
            If HdKzu = "L101" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30058""]').click();")
                ' Jumping to Finish skips the remaining region blocks and the WebRadio checks, so
                ' a matched code causes a single channel click.
                GoTo Finish

            ElseIf HdKzu = "L102" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30074""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L103" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30045""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L104" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30029""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L105" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30016""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L106" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30038""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L107" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30044""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L108" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30005""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L109" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30090""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L110" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30015""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L111" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30034""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L112" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30087""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L113" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30032""]').click();")
                GoTo Finish

            End If

            'CH-Tohoku
ChTohoku:
            ' This block waits two seconds before its tab click and one second after, unlike the
            ' one and three seconds of the other blocks. Trace for "L203": 1 s after loading the
            ' portal, 2 s here, the tab click, 1 s, the channel click, then 3 s at Finish, about 7
            ' s with Button1 disabled.
            Await Task.Delay(2000)

            Await WebView21.ExecuteScriptAsync("document.querySelector('[data-tab=""ch-tohoku""]').click();")

            Await Task.Delay(1000)

            If HdKzu = "L201" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30079""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L202" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30050""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L203" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30017""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L204" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30097""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L205" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30094""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L206" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30037""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L207" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30056""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L208" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30007""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L209" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30018""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L210" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30092""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L211" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30025""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L212" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30089""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L213" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30014""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L214" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30076""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L215" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30030""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L216" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30019""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L217" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30020""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L218" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30009""]').click();")
                GoTo Finish

            End If

            'CH-Kanto
ChKanto:
            ' From here each region block repeats the same pattern: a one-second wait, a tab
            ' click, a three-second wait, then the code tests. A code not found in the Tohoku
            ' block reaches this label by falling through rather than by a jump.
            Await Task.Delay(1000)

            Await WebView21.ExecuteScriptAsync("document.querySelector('[data-tab=""ch-kanto""]').click();")

            Await Task.Delay(3000)

            '-------------------------------------------------------
            If HdKzu = "L301" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30023""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L302" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30075""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L303" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30022""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L304" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30021""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L305" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30434""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L306" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30008""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L307" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30002""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L308" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30035""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L309" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30096""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L310" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30026""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L311" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30031""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L312" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30042""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L313" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30036""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L314" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30027""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L315" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30051""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L316" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30039""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L317" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30059""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L318" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30033""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L319" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30081""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L320" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30046""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L321" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30065""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L322" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30064""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L323" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30080""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L324" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30057""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L325" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30028""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L326" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30047""]').click();")
                GoTo Finish

            End If

            '-------------------------------------------------------
            'CH-Tohkai
ChTohkai:
            ' This block is reached either by the jump for L401 to L403 or by falling through from
            ' the Kanto block; the three-second wait after the tab click lets the channel list
            ' render before a branch queries it.
            Await Task.Delay(1000)

            Await WebView21.ExecuteScriptAsync("document.querySelector('[data-tab=""ch-tohkai""]').click();")

            Await Task.Delay(3000)

            '-------------------------------------------------------
            If HdKzu = "L401" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30062""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L402" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30004""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L403" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30040""]').click();")
                GoTo Finish

            End If

            '-------------------------------------------------------
            'CH-Hokushinetsu
ChHokushinetsu:
            ' L501 to L504 enter here. Changing the delays in one block changes the timing only
            ' for codes that pass through that block.
            Await Task.Delay(1000)

            Await WebView21.ExecuteScriptAsync("document.querySelector('[data-tab=""ch-hokushinetsu""]').click();")

            Await Task.Delay(3000)

            '-------------------------------------------------------
            If HdKzu = "L501" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30001""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L502" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30006""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L503" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30012""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L504" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30086""]').click();")
                GoTo Finish

            End If

            '----------------------------------
            'CH-Kinki
ChKinki:
            ' Kinki codes L601 to L609 enter here; an unmatched code that reaches this block has
            ' already clicked each earlier region's tab and waited through its delays.
            Await Task.Delay(1000)

            Await WebView21.ExecuteScriptAsync("document.querySelector('[data-tab=""ch-kinki""]').click();")

            Await Task.Delay(3000)

            '-------------------------------------------------------
            If HdKzu = "L601" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30071""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L602" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30082""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L603" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30063""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L604" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30049""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L605" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30473""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L606" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30067""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L607" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30078""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L608" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30041""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L609" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30013""]').click();")
                GoTo Finish

            End If

            ' CH-Chugoku_Shikoku
ChChugokuShikoku:
            ' Codes L701 to L704 enter here, and the following three-second wait comes before
            ' their channel tests.
            Await Task.Delay(1000)

            Await WebView21.ExecuteScriptAsync("document.querySelector('[data-tab=""ch-chugoku_shikoku""]').click();")

            Await Task.Delay(3000)

            '-------------------------------------------------------
            If HdKzu = "L701" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30053""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L702" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30010""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L703" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30024""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L704" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30070""]').click();")
                GoTo Finish

            End If

            ' CH-Kyushu_okinawa
ChKyushuOkinawa:
            ' This is the last region block. An L code unmatched here goes on to the one-second
            ' wait and then into WebRadio, where the W tests fail, so it ends at Finish with no
            ' channel clicked.
            Await Task.Delay(1000)

            Await WebView21.ExecuteScriptAsync("document.querySelector('[data-tab=""ch-kyushu_okinawa""]').click();")

            Await Task.Delay(3000)

            '-------------------------------------------------------
            If HdKzu = "L801" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30052""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L802" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30085""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L803" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30088""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L804" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30072""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L805" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30054""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L806" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30077""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L807" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30080""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L808" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30095""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L809" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30011""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L810" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30003""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L811" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30091""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L812" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30093""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L813" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30098""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L814" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30068""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L815" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30055""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L816" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30083""]').click();")
                GoTo Finish

            ElseIf HdKzu = "L817" Then
                Await WebView21.ExecuteScriptAsync("document.querySelector('.clickableCh[data-channel-id=""30069""]').click();")
                GoTo Finish

            End If


            ' Only a code that matched no channel in any block reaches this wait. For an empty
            ' selection the run takes 1 s after loading, 4 s for Hokkaido, 3 s for Tohoku, 4 s for
            ' each of the six later regions, this 1 s and 3 s at Finish: 36 s in total with
            ' Button1 disabled.
            Await Task.Delay(1000)

            '---------------------------------------------
WebRadio:
            ' The code is read again from SelectedItem rather than reused, so this block gives the
            ' same result whether it is reached by the jump from the W test or by falling through
            ' from the last region.
            Dim WKazu As String
            Dim HdWKzu As String
            WKazu = Me.ComboBox1.SelectedItem
            HdWKzu = Microsoft.VisualBasic.Left(WKazu, 4)

            ' Only W101, W102 and W108 open anything. Any other W code, and any code falling
            ' through from the regions, matches none of them and goes on to Finish with only the
            ' portal loaded.
            If HdWKzu = "W101" Then
                ' Process.Start receives the address string itself, so the program that opens it
                ' is chosen outside this form; meanwhile the embedded view keeps showing the
                ' portal page.
                Process.Start(youTubeUrl)

            ElseIf HdWKzu = "W102" Then

                Process.Start(agPlayerUrl)
            ElseIf HdWKzu = "W108" Then

                Process.Start(ottavaUrl)

            End If

' Every route except the restart lands here, either by GoTo from a channel branch or by falling
' through WebRadio.
Finish:
            ' The three-second pause keeps the button disabled a little longer after the last
            ' script or launch. A quick second click therefore can't start closing players and
            ' reloading the portal while the new station is still starting.
            Await Task.Delay(3000)
            ' This line is the only place the button is turned back on, and it ends the guard set
            ' when the run began.
            Button1.Enabled = True

        End If
    End Sub

End Class
