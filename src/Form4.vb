''' <summary>
''' Lets the user pick a station from one of two lists and starts it, either by launching an
''' external program with a fixed command string or by loading a page into the embedded WebView2
''' control and clicking its player button by script. Form4_Load fills both lists and sets
''' placeholder texts that Button1 recognises by their first four characters. Button1 closes earlier
''' banner forms and player or browser processes, maps the selected item's four-character code to a
''' target through If chains, and shows a banner form. Button2, Button3 and Button4 close the same
''' kinds of processes before stopping, restarting or closing.
''' </summary>
Public Class Form4
    Public Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Long, ByVal dwExtraInfo As Long)
    Public Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)

    Private Declare Sub Sleep Lib "KERNEL32.dll" (ByVal dwMilliseconds As Long)

    Private Declare Function SetForegroundWindow Lib "user32" (ByVal hWnd As IntPtr) As Boolean

    ''' <summary>
    ''' Me.Load and MyBase.Load name the same Load event of this form, so this handler and
    ''' Form4_Load both run when the form is first shown. Neither relies on work done by the other:
    ''' one starts the browser, the other fills the lists.
    ''' </summary>
    Private Sub FormWebView2_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' InitializeAsync is an Async Sub and is not awaited, so Load returns before the browser
        ' is ready. WebView21.CoreWebView2 stays Nothing until EnsureCoreWebView2Async completes.
        ' Button1's JCBA path awaits it before navigating, and Button2 skips Stop while it is Nothing.
        InitializeAsync()
    End Sub

    ''' <summary>
    ''' Fills both lists once per form instance. Each item starts with a four-character code that
    ''' Button1 matches exactly to pick a target, so an item's code must stay paired with a branch
    ''' in Button1. The text after the code only appears in the list and in the banner forms. A new
    ''' instance created by Application.Restart runs this again and refills the lists from scratch.
    ''' </summary>
    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckBox1.Checked = True

        ' Each of these three lines inverts whatever value the designer gave, so the result
        ' depends on the designer settings. With the usual defaults of True, the maximize and
        ' minimize buttons and the control box end up hidden, and the title bar carries no close
        ' button. Because Load runs once per instance, the values are flipped only once.
        MaximizeBox = Not MaximizeBox
        MinimizeBox = Not MinimizeBox
        ControlBox = Not ControlBox

        ' Button1 relies on this item layout: code in characters 1 to 4, then the region name, a
        ' full-width colon, and a marker. Button1 looks for ● at character 8, 9 or 10 because
        ' region names here are two, three or four characters long. For this item, A001 fills 1 to
        ' 4, the three-character region fills 5 to 7, the colon is 8 and ● is 9.
        ComboBox1.Items.Add("A001北海道：●三角山放送局(札幌市)")
        ComboBox1.Items.Add("A002北海道：●FM JAGA(帯広市)")
        ComboBox1.Items.Add("A003北海道：●FM WING(帯広市)")
        ComboBox1.Items.Add("A004北海道：●radioTxT FM Dramacity(札幌市)")
        ComboBox1.Items.Add("A005北海道：●FMくしろ(釧路市)")
        ComboBox1.Items.Add("A007北海道：●FMりーべる(旭川市)")
        ' Items marked 音/ have no ● at characters 8 to 10, so Button1 takes its other banner
        ' branch and also overwrites Form6.Label1. Here 音 sits at character 9, where ● would be.
        ComboBox1.Items.Add("A010北海道：音/ラジオカロスサッポロ(札幌市)")
        ComboBox1.Items.Add("A011北海道：●FMアップル(札幌市)")
        ComboBox1.Items.Add("A013北海道：音/FMおたる(小樽市)")
        ComboBox1.Items.Add("A014北海道：音/FMしろいし(札幌市)")
        ComboBox1.Items.Add("A015北海道：●Wi-radio(伊達市)")
        ComboBox1.Items.Add("A016北海道：●FMねむろ(根室市)")
        ' The ● still sits at character 9, ahead of 動画/, so this item counts as marked. Only the
        ' character positions are tested, not what follows the marker.
        ComboBox1.Items.Add("A018北海道：●動画/さっぽろ村ラジオ(札幌市)")
        ComboBox1.Items.Add("A019北海道：●FMメイプル(北広島市)")
        ' Two-character region: B001 is characters 1 to 4, the region is 5 and 6, the colon is 7,
        ' and ● lands at character 8, the position Button1 reads into mark2.
        ComboBox1.Items.Add("B001東北：●ラヂオもりおか(盛岡市)")
        ' The LR suffix is only display text. Button1 reads the code and the marker positions, and
        ' it copies the whole line into the banner label unchanged.
        ComboBox1.Items.Add("B002東北：●RADIO3(仙台市) LR")
        ComboBox1.Items.Add("B003東北：●FMモットコム(本宮市)")
        ComboBox1.Items.Add("B004東北：●FMいわき(いわき市) LR")
        ComboBox1.Items.Add("B005東北：音/エフエム会津(会津若松市)")
        ComboBox1.Items.Add("B006東北：●FMゆーとぴあ(湯沢市)")
        ComboBox1.Items.Add("B007東北：●横手かまくらFM(横手市)")
        ComboBox1.Items.Add("B008東北：●みやこハーバーラジオ(宮古市)")
        ComboBox1.Items.Add("B009東北：●ラジオ石巻(石巻市)")
        ComboBox1.Items.Add("B010東北：●BAY WAVE(釜石市)")
        ComboBox1.Items.Add("B011東北：●fmいずみ(仙台市)")
        ComboBox1.Items.Add("B013東北：●なとらじ(名取市)")
        ComboBox1.Items.Add("B015東北：音/KOCOラジ郡山Comunity放送(郡山市)")
        ' Marked ■ rather than ●, so Button1 also sets the banner's Label1 text for this item. Its
        ' code B022 is one of the entries whose target string holds only an address, and that
        ' entry is opened with Process.Start instead of Shell.
        ComboBox1.Items.Add("B022東北：■FM++ FMあすも(一関市)")
        ComboBox1.Items.Add("B023東北：●BeFM(八戸市)")
        ComboBox1.Items.Add("B024東北：●鹿角きりたんぽFM(鹿角市)")
        ComboBox1.Items.Add("B025東北：●カシオペアFM(二戸市)")
        ComboBox1.Items.Add("B026東北：音/FMたいはく(仙台市)")
        ComboBox1.Items.Add("B027東北：●ラジオけせんぬま(気仙沼市)")
        ComboBox1.Items.Add("B028東北：●エフエム椿台(秋田市)")
        ComboBox1.Items.Add("B029東北：●ラジオおおだて(大館市)")
        ComboBox1.Items.Add("C001関東：●FMぱるるん(水戸市)")
        ComboBox1.Items.Add("C002関東：●フラワーラジオ(鴻巣市)")
        ComboBox1.Items.Add("C004関東：●REDS WAVE(さいたま市)")
        ComboBox1.Items.Add("C005関東：音/ラヂオつくば(つくば市)")
        ComboBox1.Items.Add("C006関東：●FMたちかわ(立川市)")
        ComboBox1.Items.Add("C007関東：●かわさきFM(川崎市)")
        ComboBox1.Items.Add("C008関東：●FM戸塚(横浜市)")
        ComboBox1.Items.Add("C010関東：●調布FM(調布市)")
        ComboBox1.Items.Add("C011関東：●まえばしCITYエフエム(前橋市)")
        ComboBox1.Items.Add("C013関東：●FMさがみ(相模原市) LR")
        ComboBox1.Items.Add("C014関東：●レインボータウンFM(江東区)")
        ComboBox1.Items.Add("C015関東：●FM kaon(海老名市)")
        ComboBox1.Items.Add("C016関東：●中央エフエム(中央区)")
        ComboBox1.Items.Add("C017関東：●たかはぎFM(高萩市)")
        ComboBox1.Items.Add("C018関東：●FM Kawaguchi(川口市)")
        ComboBox1.Items.Add("C019関東：●FMうしくうれしく(牛久市)")
        ComboBox1.Items.Add("C020関東：●FMひたち(日立市) LR")
        ComboBox1.Items.Add("C021関東：●こしがやエフエム(越谷市)")
        ComboBox1.Items.Add("C023関東：●Tokyo Star Radio(八王子市)")
        ComboBox1.Items.Add("C024関東：●FM世田谷(世田谷市)")
        ComboBox1.Items.Add("C025関東：●ラジオフチューズ(府中市)")
        ComboBox1.Items.Add("C026関東：●コマラジ(狛江市)")
        ComboBox1.Items.Add("C027関東：●マリンFM(朝霞市)")
        ComboBox1.Items.Add("C028関東：●FMふっかちゃん(深谷市)")
        ComboBox1.Items.Add("C029関東：音/FMカオン(海老名市)")
        ComboBox1.Items.Add("D002東海：●MID-FM761(名古屋市) LR")
        ComboBox1.Items.Add("D003東海：●FMおかざき(岡崎市) LR")
        ComboBox1.Items.Add("D004東海：■FM++ Pitch FM(刈谷市)")
        ComboBox1.Items.Add("D005東海：音/RADIO LOVEAT(豊田市)")
        ComboBox1.Items.Add("D008東海：■FM++ CTY-FM(四日市市)")
        ComboBox1.Items.Add("D009東海：●FM EGAO(岡崎市)")
        ComboBox1.Items.Add("E001信越：■FM++FM N1(野々市市)")
        ComboBox1.Items.Add("E004信越：●ラジオ・ミュー(黒部市)")
        ComboBox1.Items.Add("F001近畿：音/FM丹波(福知山市)")
        ' Marked ▲. Like the ■ and 音/ items, it gets the Label1 banner text. F002 is dispatched
        ' through Process.Start with an address-only string rather than through Shell.
        ComboBox1.Items.Add("F002近畿：▲JCBA FM千里(豊中市)")
        ComboBox1.Items.Add("F008近畿：●FMジャングル(豊岡市)")
        ComboBox1.Items.Add("F009近畿：●BAN-BANラジオ(加古川市)")
        ComboBox1.Items.Add("F012近畿：●FMあまがさきaiai(尼崎市)")
        ComboBox1.Items.Add("F014近畿：●京都三条ラジオカフェ(京都市)")
        ComboBox1.Items.Add("F015近畿：音/FMたんご(京丹後市)")
        ComboBox1.Items.Add("F016近畿：音/FM MOOV KOBE(神戸市)")
        ComboBox1.Items.Add("F019近畿：●RADIO MIX KYOTO(京都市)")
        ComboBox1.Items.Add("F020近畿：●FMおとくに(乙訓地域)")
        ' Four-character region: G001 is characters 1 to 4, 中国四国 is 5 to 8, the colon is 9 and ●
        ' is 10. That is why Button1 also checks character 10, as mark3.
        ComboBox1.Items.Add("G001中国四国：●DARAZ FM(米子市)")
        ComboBox1.Items.Add("G002中国四国：●FM高松(高松市)")
        ComboBox1.Items.Add("G003中国四国：●FMびざん(徳島市)")
        ComboBox1.Items.Add("G004中国四国：●FM SUN(坂出市)")
        ComboBox1.Items.Add("H001九州：●あまみエフエム(奄美市)")
        ComboBox1.Items.Add("H004九州：音/スターコーンFM(築上郡)")
        ComboBox1.Items.Add("H006九州：●AIR STATION HIBIKI(北九州市)")
        ComboBox1.Items.Add("H007九州：●FMのべおか(延岡市) LR")
        ComboBox1.Items.Add("H009九州：●FMたつごう(大島郡龍郷町)")
        ComboBox1.Items.Add("I011沖縄：●FMニライ(北谷町)")
        ComboBox1.Items.Add("I012沖縄：●FMいしがき(石垣市)")
        ComboBox1.Items.Add("I013沖縄：●FMうるま(うるま市)")
        ComboBox1.Items.Add("I014沖縄：音/FM21(浦添市)")
        ComboBox1.Items.Add("I015沖縄：音/FMレキオ(那覇市)")
        ComboBox1.Items.Add("I016沖縄：●FMとよみ(豊美城市)")
        ComboBox1.Items.Add("I018沖縄：音/FMくめじま(久米島)")
        ComboBox1.Items.Add("I019沖縄：●FMぎのわん(宜野湾市)")
        ComboBox1.Items.Add("I020沖縄：●ぎのわんシティFM(宜野湾市)")
        ComboBox1.Items.Add("I021沖縄：●FMよなばる(与那原町)")
        ComboBox1.Items.Add("I022沖縄：●ハートFMなんじょう(南城市)")
        ComboBox1.Items.Add("I023沖縄：●fm那覇(那覇市)")
        ComboBox1.Items.Add("I024沖縄：●FMやんばる(名護市)")
        ' Placeholder shown before any choice. It begins with three spaces and S, so Left(…, 4)
        ' gives "   S", the exact value Button1 compares to decide that nothing was picked.
        ' Changing the leading spaces or the S changes that test. No item starts this way, because
        ' every code begins with a letter.
        ComboBox1.Text = "   Select CSRA !"

        ' Second list, which Button1's RadioButton3 path dispatches to pages in WebView21. Codes
        ' here run from K101 to K903, then KK01 to KK07. Button1 compares the whole four-character
        ' string, so KK01 can never match a K1xx branch.
        ComboBox3.Items.Add("K101北海道：FMはな(北海道)")
        ComboBox3.Items.Add("K102北海道：FMもえる(北海道)")
        ComboBox3.Items.Add("K103北海道：Airてっし(北海道)")
        ComboBox3.Items.Add("K104北海道：ラジオニセコ(北海道)")
        ComboBox3.Items.Add("K105北海道：FMいるか(北海道)")
        ComboBox3.Items.Add("K201東北：FM AZUR(青森)")
        ComboBox3.Items.Add("K202東北：アップルウエーブ(青森)")
        ' Items are not in code order: K212 sits between K202 and K203. Display order is free
        ' because Button1 matches on the code string, not on SelectedIndex, so moving an item does
        ' not change which page it loads.
        ComboBox3.Items.Add("K212東北：FMごしょがわら(青森)")
        ComboBox3.Items.Add("K203東北：FM ONE(岩手)")
        ComboBox3.Items.Add("K204東北：FMいわぬま(宮城)")
        ComboBox3.Items.Add("K205東北：H@i FM(宮城)")
        ComboBox3.Items.Add("K206東北：ラジオモンスター(山形)")
        ComboBox3.Items.Add("K207東北：FM NCV(山形)")
        ComboBox3.Items.Add("K208東北：おらんだラジオ(山形)")
        ComboBox3.Items.Add("K209東北：ハーバーラジオ(山形)")
        ComboBox3.Items.Add("K210東北：FMポコ(福島)")
        ComboBox3.Items.Add("K211東北：FMきたかた(福島)")
        ComboBox3.Items.Add("K213東北：ウルトラFM(福島)")
        ComboBox3.Items.Add("K301関東：FMだいご(茨城)")
        ComboBox3.Items.Add("K302関東：FMかしま(茨木)")
        ComboBox3.Items.Add("K303関東：ラジオ高崎(群馬)")
        ComboBox3.Items.Add("K304関東：FM太郎(群馬)")
        ComboBox3.Items.Add("K305関東：FM OZE(群馬)")
        ComboBox3.Items.Add("K306関東：ラジオななみ(群馬)")
        ComboBox3.Items.Add("K307関東：FMチャッピー(埼玉)")
        ComboBox3.Items.Add("K308関東：発するFM(埼玉’)")
        ComboBox3.Items.Add("K327関東：ラジオ川越(埼玉)")
        ComboBox3.Items.Add("K309関東：市川うららFM(千葉)")
        ComboBox3.Items.Add("K310関東：かずさFM(千葉)")
        ComboBox3.Items.Add("K311関東：ラジオ成田(千葉)")
        ComboBox3.Items.Add("K312関東：ふくろうFM(千葉)")
        ComboBox3.Items.Add("K328関東：SKYWAVE FM(千葉)")
        ComboBox3.Items.Add("K313関東：FMえどがわ(東京)")
        ComboBox3.Items.Add("K315関東：むさしのFM(東京)")
        ComboBox3.Items.Add("K329関東：FMしながわ(東京)")
        ComboBox3.Items.Add("K330関東：かつしかFM(東京)")
        ComboBox3.Items.Add("K331関東：渋谷のラジオ(東京)")
        ComboBox3.Items.Add("K316関東：FMブルー湘南(神奈川)")
        ComboBox3.Items.Add("K317関東：鎌倉エフエム(神奈川)")
        ComboBox3.Items.Add("K318関東：FM湘南ナパサ(神奈川)")
        ComboBox3.Items.Add("K319関東：FMおだわら(神奈川)")
        ComboBox3.Items.Add("K320関東：湘南マジックウェイブ(神奈川)")
        ComboBox3.Items.Add("K321関東：FMやまと(神奈川)")
        ComboBox3.Items.Add("K322関東：レディオ湘南(神奈川)")
        ComboBox3.Items.Add("K332関東：FMサルース(神奈川)")
        ComboBox3.Items.Add("K323関東：FM甲府(甲府)")
        ComboBox3.Items.Add("K324関東：FMふじやま(山梨)")
        ComboBox3.Items.Add("K325関東：FMふじごこ(山梨)")
        ComboBox3.Items.Add("K326関東：FM八ヶ岳(山梨)")
        ComboBox3.Items.Add("K401信越：ラジオチャットFMにいつ(新潟)")
        ComboBox3.Items.Add("K402信越：FMうおぬま(新潟)")
        ComboBox3.Items.Add("K403信越：FMながおか(新潟)")
        ComboBox3.Items.Add("K404信越：FMしばた(新潟)")
        ComboBox3.Items.Add("K405信越：FM KENTO(新潟)")
        ComboBox3.Items.Add("K406信越：FM ゆきぐに(新潟)")
        ComboBox3.Items.Add("K407信越：FM-J FM上越(新潟)")
        ComboBox3.Items.Add("K411信越：FMピッカラ(新潟)")
        ComboBox3.Items.Add("K409信越：LCV FM(長野)")
        ComboBox3.Items.Add("K410信越：FM軽井沢(長野)")
        ComboBox3.Items.Add("K412信越：FMあづみの(長野)")
        ComboBox3.Items.Add("K413信越：高ボッチ高弦FM(長野)")
        ' This item's text names two stations, but only its code K501 decides the target, so a
        ' single page is loaded. Form8's label still shows the whole text.
        ComboBox3.Items.Add("K501東海：FM PiPi(岐阜)FM Haro!(静岡)")
        ComboBox3.Items.Add("K502東海：FMわっち(岐阜)")
        ComboBox3.Items.Add("K503東海：Hits FM(岐阜)")
        ComboBox3.Items.Add("K504東海：FM Haro!(静岡)")
        ComboBox3.Items.Add("K505東海：FM IS(静岡)")
        ComboBox3.Items.Add("K506東海：g-sky76.5(静岡)")
        ComboBox3.Items.Add("K507東海：富士山GOGO FM(静岡)")
        ComboBox3.Items.Add("K508東海：ボイスキュー(静岡)")
        ComboBox3.Items.Add("K509東海：マリンパル(静岡)")
        ComboBox3.Items.Add("K510東海：FM Hi!(静岡)")
        ComboBox3.Items.Add("K511東海：Radio-f(静岡)")
        ComboBox3.Items.Add("K512東海：COAST-FM76.7(静岡)")
        ComboBox3.Items.Add("K519東海：FMなぎさステーション(静岡)")
        ComboBox3.Items.Add("K520東海：Ciao!(静岡)")
        ComboBox3.Items.Add("K521東海：FMいずのくに(静岡)")
        ComboBox3.Items.Add("K513東海：FMななみ(愛知)")
        ComboBox3.Items.Add("K514東海：United North(愛知)")
        ComboBox3.Items.Add("K515東海：RADIO SANQ(愛知)")
        ComboBox3.Items.Add("K516東海：i-wave(愛知)")
        ComboBox3.Items.Add("K517東海：いなべFM(三重)")
        ComboBox3.Items.Add("K601近畿：FM845(京都)")
        ComboBox3.Items.Add("K602近畿：FM草津(滋賀)")
        ComboBox3.Items.Add("K603近畿：FMいるか(京都)")
        ComboBox3.Items.Add("K604近畿：FMうじ(京都)")
        ComboBox3.Items.Add("K605近畿：FMまいづる(京都)")
        ComboBox3.Items.Add("K606近畿：FMちゃお(大阪)")
        ComboBox3.Items.Add("K607近畿：ウメダFM(大阪)")
        ComboBox3.Items.Add("K608近畿：FM HANAKO(大阪)")
        ComboBox3.Items.Add("K609近畿：タッキー816みのおFM(大阪)")
        ComboBox3.Items.Add("K610近畿：FMいたみ(大阪)")
        ComboBox3.Items.Add("K617近畿：FM千里(大阪)")
        ComboBox3.Items.Add("K612近畿：さくらFM(兵庫)")
        ComboBox3.Items.Add("K618近畿：FMみっきい(兵庫)")
        ComboBox3.Items.Add("K619近畿：８０５たんば(兵庫)")
        ComboBox3.Items.Add("K620近畿：FM GENKI(兵庫)")
        ComboBox3.Items.Add("K613近畿：ならどっとFM(奈良)")
        ComboBox3.Items.Add("K614近畿：エフエムハイホー(奈良)")
        ComboBox3.Items.Add("K615近畿：FM五条(奈良)")
        ComboBox3.Items.Add("K616近畿：バナナFM(和歌山)")
        ComboBox3.Items.Add("K621近畿：FM TANABE(和歌山)")
        ComboBox3.Items.Add("K622近畿：FMはしもと(和歌山)")
        ComboBox3.Items.Add("K623近畿：FMビーチステーション(和歌山)")
        ComboBox3.Items.Add("K701北陸：富山シティFM(富山)")
        ComboBox3.Items.Add("K702北陸：FMとなみ(富山)")
        ComboBox3.Items.Add("K703北陸：ラジオたかおか(富山)")
        ComboBox3.Items.Add("K704北陸：ラジオこまつ(石川)")
        ComboBox3.Items.Add("K705北陸：ラジオななお(石川)")
        ComboBox3.Items.Add("K706北陸：ラジオかなざわ(石川)")
        ComboBox3.Items.Add("K801中国：レディオモモ(岡山)")
        ComboBox3.Items.Add("K802中国：FMくらしき(岡山)")
        ComboBox3.Items.Add("K803中国：FMふくやま(広島)")
        ComboBox3.Items.Add("K804中国：FMおのみち(広島")
        ComboBox3.Items.Add("K805中国：FMちゅーぴー(広島)")
        ComboBox3.Items.Add("K806中国：FMはつかいち(広島)")
        ComboBox3.Items.Add("K807中国：FM東広島(広島)")
        ComboBox3.Items.Add("K810中国：FOR LIFE RADIO(広島)")
        ComboBox3.Items.Add("K811中国：RADIO BIRD(鳥取)")
        ComboBox3.Items.Add("K808中国：COME ON! FM(山口)")
        ComboBox3.Items.Add("K809中国：しゅうなんFM(山口)")
        ComboBox3.Items.Add("K901四国：FMラヂオバリバリ(愛媛)")
        ComboBox3.Items.Add("K902四国：FMがいや(愛媛)")
        ComboBox3.Items.Add("K903四国：Hellow!NEW新居浜FM(愛媛)")
        ComboBox3.Items.Add("KK01九州：Dreams FM(福岡)")
        ComboBox3.Items.Add("KK02九州：FM八女(福岡)")
        ComboBox3.Items.Add("KK03九州：FMからつ(佐賀)")
        ComboBox3.Items.Add("KK04九州：Kappa FM(熊本)")
        ComboBox3.Items.Add("KK05九州：FM 791(熊本)")
        ComboBox3.Items.Add("KK06九州：ゆふいんラヂオ局(大分)")
        ComboBox3.Items.Add("KK07九州：NOAS FM(大分)")
        ' Same three-spaces-and-S placeholder rule as the first list. Button1 compares this text
        ' with "   S" only when RadioButton3 is checked.
        ComboBox3.Text = "   Select JCBA !"


    End Sub


    ''' <summary>
    ''' Stops playback without restarting. It closes the banner forms, asks external players and
    ''' browsers to close, clicks the in-page player button in WebView21 and stops its current
    ''' navigation. The form stays open with its selections intact, so Button1 can be pressed again
    ''' right away.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Each default instance gets Focus and then Close. A closed default form is disposed, and
        ' the next reference through Form6, Form7 or Form8 yields a new form, which is how Button1
        ' can show a banner again after this.
        Form6.Focus()
        Form6.Close()
        Form7.Focus()
        Form7.Close()
        Form8.Focus()
        Form8.Close()

        ' GetProcessesByName matches the process name without the .exe extension and returns an
        ' empty array when none is running, in which case the loop does nothing. CloseMainWindow
        ' only posts a close request to each process's main window and returns at once. A process
        ' with no main window is not touched, and nothing here waits for any process to exit or
        ' kills it.
        Dim ps1 As Process() = Process.GetProcessesByName("PotPlayerMini64")
        For Each p As Process In ps1
            p.CloseMainWindow()
        Next p

        Dim ps2 As Process() = Process.GetProcessesByName("wmplayer")
        For Each p As Process In ps2
            p.CloseMainWindow()
        Next p

        ' This name is closed here and in Button3 and Button4, but not in Button1. Such windows
        ' therefore stay open when Button1 starts a new station.
        Dim ps3 As Process() = Process.GetProcessesByName("iexplore")
        For Each p As Process In ps3
            p.CloseMainWindow()
        Next p

        ' ExecuteScriptAsync is not awaited, so Stop() below can run before the click script has
        ' finished. Before CoreWebView2 is initialized there is nothing to stop, and Stop() is
        ' skipped. The script clicks the same player button that Button1 clicks after a JCBA page
        ' loads.
        WebView21.ExecuteScriptAsync("document.getElementsByClassName('radioPlayer__iframe')[0].contentWindow.document.getElementById('player_ui').shadowRoot.querySelector('.MuiButtonBase-root, .MuiIconButton-root').click()")
        WebView21.CoreWebView2?.Stop()

        ' Only processes whose name is exactly msedge are asked to close. The name must match
        ' whole, so a process named msedgewebview2 is not included in this array.
        Dim ps4 As Process() = Process.GetProcessesByName("msedge")
        For Each p As Process In ps4
            p.CloseMainWindow()
        Next p

    End Sub


    ''' <summary>
    ''' Closes every listed program and then restarts, so Form4 is rebuilt with both lists back at
    ''' their placeholders and WebView21 uninitialized again.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim ps1 As Process() = Process.GetProcessesByName("PotPlayerMini64")
        For Each p As Process In ps1
            p.CloseMainWindow()
        Next p

        Dim ps2 As Process() = Process.GetProcessesByName("wmplayer")
        For Each p As Process In ps2
            p.CloseMainWindow()
        Next p

        Dim ps3 As Process() = Process.GetProcessesByName("iexplore")
        For Each p As Process In ps3
            p.CloseMainWindow()
        Next p

        Dim ps4 As Process() = Process.GetProcessesByName("msedge")
        For Each p As Process In ps4
            p.CloseMainWindow()
        Next p

        ' NetRadioSmall is closed only by Button3 and Button4. Button1 and Button2 leave it
        ' running.
        Dim ps5 As Process() = Process.GetProcessesByName("NetRadioSmall")
        For Each p As Process In ps5
            p.CloseMainWindow()
        Next p

        ' Application.Restart shuts the application down and starts a new instance with the same
        ' command line, so the new Form4 runs both Load handlers again. The close requests above
        ' do not wait, so a program may still be exiting when the new instance starts.
        Application.Restart()
    End Sub

    ''' <summary>
    ''' Closes the same five kinds of programs as Button3, then closes this form instead of
    ''' restarting. Form6, Form7 and Form8 are not closed by this handler.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Dim ps1 As Process() = Process.GetProcessesByName("PotPlayerMini64")
        For Each p As Process In ps1
            p.CloseMainWindow()
        Next p

        Dim ps2 As Process() = Process.GetProcessesByName("wmplayer")
        For Each p As Process In ps2
            p.CloseMainWindow()
        Next p

        Dim ps3 As Process() = Process.GetProcessesByName("iexplore")
        For Each p As Process In ps3
            p.CloseMainWindow()
        Next p

        Dim ps4 As Process() = Process.GetProcessesByName("msedge")
        For Each p As Process In ps4
            p.CloseMainWindow()
        Next p

        Dim ps5 As Process() = Process.GetProcessesByName("NetRadioSmall")
        For Each p As Process In ps5
            p.CloseMainWindow()
        Next p

        Me.Close()

    End Sub

    ''' <summary>
    ''' Hands the address string to Process.Start, which relies on the system opening a URL with its
    ''' default handler. Nothing here keeps or tracks the started program. Button2, Button3 and
    ''' Button4 close it later only if its process name matches one of theirs.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        System.Diagnostics.Process.Start("http://csra.fm/stationlist/")
    End Sub

    ''' <summary>
    ''' Same pattern as Button5, for the second list's service. The page opens outside this form,
    ''' not in WebView21.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        System.Diagnostics.Process.Start("http://www.jcbasimul.com/")
    End Sub

    ''' <summary>
    ''' Passing Nothing asks for the default WebView2 environment. Calling EnsureCoreWebView2Async
    ''' again with Nothing, as Button1 does, is allowed and reuses the same initialization, so the
    ''' two calls do not create two browsers. Because this is an Async Sub, a failure while awaiting
    ''' surfaces as an unhandled exception on the UI thread, not to the caller.
    ''' </summary>
    Public Async Sub InitializeAsync()
        Await WebView21.EnsureCoreWebView2Async(Nothing)
    End Sub

    ''' <summary>
    ''' Main play handler, whose steps run in a fixed order. First it checks for the placeholder,
    ''' jumping to HELL to restart. Next it closes banner forms and external programs. Then it takes
    ''' either the RadioButton1 path, which launches an external target and ends at DONE, or the
    ''' RadioButton3 path, which loads a page in WebView21 and clicks its player. As an Async Sub it
    ''' returns to the message loop at each Await, so a second click can start another run while the
    ''' first is still waiting.
    ''' </summary>
    Private Async Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' The check reads Text, not SelectedItem, because the placeholder was assigned to Text and
        ' is not an item. The dispatch further down reads SelectedItem instead.
        Dim STRNG1 As String = ComboBox1.Text
        Dim STRNG3 As String = ComboBox3.Text

        ' Worked example: for "   Select CSRA !", Left(…, 4) is "   S", and for "A001北海道：…" it is
        ' "A001". A string shorter than four characters is returned whole, so an empty Text gives
        ' "" and does not equal "   S".
        Dim result1 As String = Microsoft.VisualBasic.Left(STRNG1, 4)
        Dim result3 As String = Microsoft.VisualBasic.Left(STRNG3, 4)

        ' Each list is checked only when its own radio button is selected, so an untouched
        ' placeholder in the other list is ignored. And evaluates both operands here, which only
        ' costs two plain reads.
        If RadioButton1.Checked And result1 = "   S" Then
            ' MsgBox shows only an OK button here, so its return value is not needed. After the
            ' box closes, GoTo HELL always restarts the application.
            MsgBox("Select CSRA-関東以北 after Check !" & vbNewLine & vbNewLine & "=== ReStart ? ===")
            GoTo HELL
        End If

        If RadioButton3.Checked And result3 = "   S" Then
            MsgBox("Select JCBA-全国内 after Check !" & vbNewLine & vbNewLine & "=== ReStart ? ===")
            GoTo HELL
        End If

        ' Banners from an earlier play are closed before a new one is shown, so they do not stack.
        ' Form6 and Form8 are shown again below through fresh default instances.
        Form6.Focus()
        Form6.Close()
        Form7.Focus()
        Form7.Close()
        Form8.Focus()
        Form8.Close()

        ' External players and browser windows from an earlier play are asked to close before the
        ' new target starts. The requests do not wait, so the new player can start while the old
        ' one is still shutting down.
        Dim ps1 As Process() = Process.GetProcessesByName("PotPlayerMini64")
        For Each p As Process In ps1
            p.CloseMainWindow()
        Next p

        Dim ps2 As Process() = Process.GetProcessesByName("wmplayer")
        For Each p As Process In ps2
            p.CloseMainWindow()
        Next p

        Dim ps3 As Process() = Process.GetProcessesByName("msedge")
        For Each p As Process In ps3
            p.CloseMainWindow()
        Next p

        ' Each command string is the player program's full path, a space, then the stream address
        ' as its argument. Shell runs such a string as a command line. Every string in this
        ' handler is built on each click, whichever branch is taken later.
        Dim HOKKAIDO1 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30005/livestream/playlist.m3u8"
        Dim HOKKAIDO2 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30016/livestream/playlist.m3u8"
        Dim HOKKAIDO3 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30038/livestream/playlist.m3u8"
        Dim HOKKAIDO4 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30044/livestream/playlist.m3u8"
        Dim HOKKAIDO5 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30029/livestream/playlist.m3u8"
        Dim HOKKAIDO7 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30074/livestream/playlist.m3u8"

        ' mms addresses are passed to the same program in the same way. The dispatch makes no
        ' distinction between them and the http playlists.
        Dim HOKKAIDO10 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv2.nkansai.tv/radiokaros"

        Dim HOKKAIDO11 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30090/livestream/playlist.m3u8"
        ' Address-only string with no program path. Its branch opens it with Process.Start,
        ' because Shell needs a program at the start of the string.
        Dim HOKKAIDO13 As String = "http://fmotaru.jp/wp-content/uploads/fmotaru-simulradio.mp3"
        Dim HOKKAIDO14 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv5.nkansai.tv/shiroishi"
        Dim HOKKAIDO15 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30087/livestream/playlist.m3u8"

        Dim HOKKAIDO16 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30045/livestream/playlist.m3u8"
        Dim HOKKAIDO18 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30032/livestream/playlist.m3u8"
        Dim HOKKAIDO19 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30015/livestream/playlist.m3u8"

        ' Variable names do not fix the mapping. The If chain below is the only link from code to
        ' string, and it crosses name groups: C001 plays TOUHOKU24, D002 plays KANTOU41 and E001
        ' plays KANSAI1. To change a station's target, edit the string used by that code's branch.
        Dim TOUHOKU1 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30017/livestream/playlist.m3u8"
        Dim TOUHOKU2 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30007/livestream/playlist.m3u8"
        Dim TOUHOKU3 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30019/livestream/playlist.m3u8"
        Dim TOUHOKU4 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30009/livestream/playlist.m3u8"

        Dim TOUHOKU5 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv3.nkansai.tv/aizu"

        Dim TOUHOKU6 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30030/livestream/playlist.m3u8"
        Dim TOUHOKU7 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30076/livestream/playlist.m3u8"
        Dim TOUHOKU8 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30097/livestream/playlist.m3u8"
        Dim TOUHOKU9 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30037/livestream/playlist.m3u8"
        Dim TOUHOKU10 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30056/livestream/playlist.m3u8"
        Dim TOUHOKU11 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30018/livestream/playlist.m3u8"

        Dim TOUHOKU12 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30092/livestream/playlist.m3u8"
        Dim TOUHOKU13 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv2.nkansai.tv/kocofm"
        ' Address-only. Code B022 opens it with Process.Start.
        Dim TOUHOKU16 As String = "https://fm-asmo.com/"

        Dim TOUHOKU17 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30079/livestream/playlist.m3u8"
        Dim TOUHOKU18 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30089/livestream/playlist.m3u8"
        Dim TOUHOKU19 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30050/livestream/playlist.m3u8"

        Dim TOUHOKU20 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv5.nkansai.tv/taihaku"

        Dim TOUHOKU21 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30094/livestream/playlist.m3u8"
        Dim TOUHOKU22 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30014/livestream/playlist.m3u8"
        Dim TOUHOKU23 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30025/livestream/playlist.m3u8"
        Dim TOUHOKU24 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30022/livestream/playlist.m3u8"

        Dim KANTOU1 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30002/livestream/playlist.m3u8"
        Dim KANTOU2 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30008/livestream/playlist.m3u8"
        Dim KANTOU3 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv4.nkansai.tv/tsukuba"
        Dim KANTOU4 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30033/livestream/playlist.m3u8"
        Dim KANTOU5 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30046/livestream/playlist.m3u8"
        Dim KANTOU6 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30064/livestream/playlist.m3u8"
        Dim KANTOU7 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30039/livestream/playlist.m3u8"
        Dim KANTOU8 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30043/livestream/playlist.m3u8"
        Dim KANTOU9 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30080/livestream/playlist.m3u8"
        Dim KANTOU10 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30036/livestream/playlist.m3u8"
        Dim KANTOU11 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30057/livestream/playlist.m3u8"
        Dim KANTOU12 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30042/livestream/playlist.m3u8"
        Dim KANTOU13 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30075/livestream/playlist.m3u8"
        Dim KANTOU14 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30035/livestream/playlist.m3u8"
        Dim KANTOU15 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30021/livestream/playlist.m3u8"
        Dim KANTOU16 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30023/livestream/playlist.m3u8"

        Dim KANTOU31 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30096/livestream/playlist.m3u8"
        Dim KANTOU32 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30081/livestream/playlist.m3u8"
        Dim KANTOU33 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30027/livestream/playlist.m3u8"
        Dim KANTOU34 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30059/livestream/playlist.m3u8"
        Dim KANTOU35 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30051/livestream/playlist.m3u8"
        Dim KANTOU36 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30065/livestream/playlist.m3u8"
        Dim KANTOU37 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30047/livestream/playlist.m3u8"
        Dim KANTOU38 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv.nkansai.tv/kaon"
        Dim KANTOU41 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30004/livestream/playlist.m3u8"
        Dim KANTOU44 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30040/livestream/playlist.m3u8"
        ' KANTOU45 and KANTOU50 are address-only. Codes D004 and D008 open them with
        ' Process.Start.
        Dim KANTOU45 As String = "http://838.fm/"
        Dim KANTOU48 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv3.nkansai.tv/toyota"
        Dim KANTOU50 As String = "http://cty-fm.com/"

        Dim KANTOU51 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30040/livestream/playlist.m3u8"

        Dim KANSAI1 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30001/livestream/playlist.m3u8"
        Dim KANSAI8 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30006/livestream/playlist.m3u8"
        Dim KANSAI9 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://211.1.40.29/tanba"
        ' Address-only. Code F002 opens it with Process.Start.
        Dim KANSAI10 As String = "http://www.senri-fm.jp/"
        Dim KANSAI11 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30013/livestream/playlist.m3u8"
        Dim KANSAI12 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30078/livestream/playlist.m3u8"
        Dim KANSAI14 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30067/livestream/playlist.m3u8"
        Dim KANSAI15 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30082/livestream/playlist.m3u8"
        Dim KANSAI16 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv4.nkansai.tv/tango"
        Dim KANSAI17 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv4.nkansai.tv/fmmoov"
        Dim KANSAI19 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30071/livestream/playlist.m3u8"
        Dim KANSAI20 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30063/livestream/playlist.m3u8"

        Dim SHIKOKU1 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30053/livestream/playlist.m3u8"
        Dim SHIKOKU2 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30024/livestream/playlist.m3u8"
        Dim SHIKOKU3 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30010/livestream/playlist.m3u8"
        Dim SHIKOKU4 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30070/livestream/playlist.m3u8"

        Dim KYUUSHUU1 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30054/livestream/playlist.m3u8"
        Dim KYUUSHUU4 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv.nkansai.tv/starcorn"
        Dim KYUUSHUU6 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30052/livestream/playlist.m3u8"
        Dim KYUUSHUU7 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30088/livestream/playlist.m3u8"
        Dim KYUUSHUU9 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30072/livestream/playlist.m3u8"

        Dim OKINAWA1 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30003/livestream/playlist.m3u8"
        Dim OKINAWA2 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30069/livestream/playlist.m3u8"
        Dim OKINAWA3 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30011/livestream/playlist.m3u8"
        Dim OKINAWA4 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv4.nkansai.tv/fm21"
        Dim OKINAWA5 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv4.nkansai.tv/lequio"
        Dim OKINAWA6 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30083/livestream/playlist.m3u8"
        Dim OKINAWA8 As String = "C:\PotPlayer\PotPlayerMini64.exe mms://hdv3.nkansai.tv/kumejima"
        Dim OKINAWA9 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30093/livestream/playlist.m3u8"
        Dim OKINAWA10 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30098/livestream/playlist.m3u8"
        Dim OKINAWA11 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30055/livestream/playlist.m3u8"
        Dim OKINAWA12 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30091/livestream/playlist.m3u8"
        Dim OKINAWA13 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30068/livestream/playlist.m3u8"
        Dim OKINAWA14 As String = "C:\PotPlayer\PotPlayerMini64.exe http://mtist.as.smartstream.ne.jp/30095/livestream/playlist.m3u8"

        ' RadioButton1 path. SelectedItem is the chosen item object, converted implicitly to
        ' String here. It is the selected item, not the combo's edit text that the placeholder
        ' check used.
        If RadioButton1.Checked Then
            Dim STRNG As String = ComboBox1.SelectedItem
            Dim result As String = Microsoft.VisualBasic.Left(STRNG, 4)
            ' The three Mid calls read characters 9, 8 and 10, covering three-, two- and
            ' four-character region names. Example: "B001東北：●…" gives mark2 = "●" at position 8,
            ' while mark1 at position 9 is the first character of the station name.
            Dim mark1 As String = Microsoft.VisualBasic.Mid(STRNG, 9, 1)
            Dim mark2 As String = Microsoft.VisualBasic.Mid(STRNG, 8, 1)
            Dim mark3 As String = Microsoft.VisualBasic.Mid(STRNG, 10, 1)

            ' Or is used, so a single ● at any of the three positions selects the first banner
            ' style. Items marked 音/, ■ or ▲ fail all three tests and take the Else branch.
            If mark1 = "●" Or mark2 = "●" Or mark3 = "●" Then
                ' The Manual start position is what makes Location take effect. (0, 550) are the
                ' screen coordinates of the banner's top-left corner. Both branches set the same
                ' placement and background colour and differ only in Label1.
                Form6.StartPosition = FormStartPosition.Manual
                Form6.Location = New Point(0, 550)
                ' Only Label2 is set here, so Label1 keeps whatever text the freshly created Form6
                ' starts with.
                Form6.Label2.Text = ComboBox1.Text
                Form6.BackColor = Color.FromArgb(255, 224, 192)
                Form6.Show()
            Else
                Form6.StartPosition = FormStartPosition.Manual
                Form6.Location = New Point(0, 550)
                ' Label1 is overwritten only for items without ●. The leading characters are
                ' full-width spaces used for spacing.
                Form6.Label1.Text = "　　CSRA 放送中"
                Form6.Label2.Text = ComboBox1.Text
                Form6.BackColor = Color.FromArgb(255, 224, 192)
                Form6.Show()
            End If

            ' Exact match on the four-character code. Codes with no branch, for example A006,
            ' which no item uses, fall through to the Else at the end of the chain. Form6 is
            ' already showing at this point, so it stays up even if the launch below fails.
            If result = "A001" Then
                ' Shell starts the command minimized with focus and returns the new process ID
                ' without waiting. The ID is not kept. If the program file is not found, Shell
                ' throws and this handler ends before reaching DONE.
                Shell(HOKKAIDO1, AppWinStyle.MinimizedFocus)
            ElseIf result = "A002" Then
                Shell(HOKKAIDO2, AppWinStyle.MinimizedFocus)
            ElseIf result = "A003" Then
                Shell(HOKKAIDO3, AppWinStyle.MinimizedFocus)
            ElseIf result = "A004" Then
                Shell(HOKKAIDO4, AppWinStyle.MinimizedFocus)
            ElseIf result = "A005" Then
                Shell(HOKKAIDO5, AppWinStyle.MinimizedFocus)
            ElseIf result = "A007" Then
                Shell(HOKKAIDO7, AppWinStyle.MinimizedFocus)
            ElseIf result = "A010" Then
                Shell(HOKKAIDO10, AppWinStyle.MinimizedFocus)
            ElseIf result = "A011" Then
                Shell(HOKKAIDO11, AppWinStyle.MinimizedFocus)
            ElseIf result = "A013" Then
                ' Address-only string, opened with Process.Start, so the system's handler for the
                ' address plays it instead of the fixed player.
                System.Diagnostics.Process.Start(HOKKAIDO13)
            ElseIf result = "A014" Then
                Shell(HOKKAIDO14, AppWinStyle.MinimizedFocus)
            ElseIf result = "A015" Then
                Shell(HOKKAIDO15, AppWinStyle.MinimizedFocus)
            ElseIf result = "A016" Then
                Shell(HOKKAIDO16, AppWinStyle.MinimizedFocus)
            ElseIf result = "A018" Then
                Shell(HOKKAIDO18, AppWinStyle.MinimizedFocus)
            ElseIf result = "A019" Then
                Shell(HOKKAIDO19, AppWinStyle.MinimizedFocus)

            ElseIf result = "B001" Then
                Shell(TOUHOKU1, AppWinStyle.MinimizedFocus)
            ElseIf result = "B002" Then
                Shell(TOUHOKU2, AppWinStyle.MinimizedFocus)
            ElseIf result = "B003" Then
                Shell(TOUHOKU3, AppWinStyle.MinimizedFocus)
            ElseIf result = "B004" Then
                Shell(TOUHOKU4, AppWinStyle.MinimizedFocus)
            ElseIf result = "B005" Then
                Shell(TOUHOKU5, AppWinStyle.MinimizedFocus)
            ElseIf result = "B006" Then
                Shell(TOUHOKU6, AppWinStyle.MinimizedFocus)
            ElseIf result = "B007" Then
                Shell(TOUHOKU7, AppWinStyle.MinimizedFocus)
            ElseIf result = "B008" Then
                Shell(TOUHOKU8, AppWinStyle.MinimizedFocus)
            ElseIf result = "B009" Then
                Shell(TOUHOKU9, AppWinStyle.MinimizedFocus)
            ElseIf result = "B010" Then
                Shell(TOUHOKU10, AppWinStyle.MinimizedFocus)
            ElseIf result = "B011" Then
                Shell(TOUHOKU11, AppWinStyle.MinimizedFocus)
            ElseIf result = "B013" Then
                Shell(TOUHOKU12, AppWinStyle.MinimizedFocus)
            ElseIf result = "B015" Then
                Shell(TOUHOKU13, AppWinStyle.MinimizedFocus)
            ElseIf result = "B022" Then
                System.Diagnostics.Process.Start(TOUHOKU16)
            ElseIf result = "B023" Then
                Shell(TOUHOKU17, AppWinStyle.MinimizedFocus)
            ElseIf result = "B024" Then
                Shell(TOUHOKU18, AppWinStyle.MinimizedFocus)
            ElseIf result = "B025" Then
                Shell(TOUHOKU19, AppWinStyle.MinimizedFocus)
            ElseIf result = "B026" Then
                Shell(TOUHOKU20, AppWinStyle.MinimizedFocus)
            ElseIf result = "B027" Then
                Shell(TOUHOKU21, AppWinStyle.MinimizedFocus)
            ElseIf result = "B028" Then
                Shell(TOUHOKU22, AppWinStyle.MinimizedFocus)
            ElseIf result = "B029" Then
                Shell(TOUHOKU23, AppWinStyle.MinimizedFocus)

            ElseIf result = "C001" Then
                ' C001 uses TOUHOKU24, not a KANTOU string. The chain, not the variable name,
                ' fixes the pairing.
                Shell(TOUHOKU24, AppWinStyle.MinimizedFocus)
            ElseIf result = "C002" Then
                Shell(KANTOU1, AppWinStyle.MinimizedFocus)
            ElseIf result = "C004" Then
                Shell(KANTOU2, AppWinStyle.MinimizedFocus)
            ElseIf result = "C005" Then
                Shell(KANTOU3, AppWinStyle.MinimizedFocus)
            ElseIf result = "C006" Then
                Shell(KANTOU4, AppWinStyle.MinimizedFocus)
            ElseIf result = "C007" Then
                Shell(KANTOU5, AppWinStyle.MinimizedFocus)
            ElseIf result = "C008" Then
                Shell(KANTOU6, AppWinStyle.MinimizedFocus)
            ElseIf result = "C010" Then
                Shell(KANTOU7, AppWinStyle.MinimizedFocus)
            ElseIf result = "C011" Then
                Shell(KANTOU8, AppWinStyle.MinimizedFocus)
            ElseIf result = "C013" Then
                Shell(KANTOU9, AppWinStyle.MinimizedFocus)
            ElseIf result = "C014" Then
                Shell(KANTOU10, AppWinStyle.MinimizedFocus)
            ElseIf result = "C015" Then
                Shell(KANTOU11, AppWinStyle.MinimizedFocus)
            ElseIf result = "C016" Then
                Shell(KANTOU12, AppWinStyle.MinimizedFocus)
            ElseIf result = "C017" Then
                Shell(KANTOU13, AppWinStyle.MinimizedFocus)
            ElseIf result = "C018" Then
                Shell(KANTOU14, AppWinStyle.MinimizedFocus)
            ElseIf result = "C019" Then
                Shell(KANTOU15, AppWinStyle.MinimizedFocus)
            ElseIf result = "C020" Then
                Shell(KANTOU16, AppWinStyle.MinimizedFocus)
            ElseIf result = "C021" Then
                Shell(KANTOU31, AppWinStyle.MinimizedFocus)
            ElseIf result = "C023" Then
                Shell(KANTOU32, AppWinStyle.MinimizedFocus)
            ElseIf result = "C024" Then
                Shell(KANTOU33, AppWinStyle.MinimizedFocus)
            ElseIf result = "C025" Then
                Shell(KANTOU34, AppWinStyle.MinimizedFocus)
            ElseIf result = "C026" Then
                Shell(KANTOU35, AppWinStyle.MinimizedFocus)
            ElseIf result = "C027" Then
                Shell(KANTOU36, AppWinStyle.MinimizedFocus)
            ElseIf result = "C028" Then
                Shell(KANTOU37, AppWinStyle.MinimizedFocus)
            ElseIf result = "C029" Then
                Shell(KANTOU38, AppWinStyle.MinimizedFocus)

            ElseIf result = "D002" Then
                ' D codes use strings from the KANTOU group. D004 and D008 go through
                ' Process.Start, and the rest go through Shell.
                Shell(KANTOU41, AppWinStyle.MinimizedFocus)
            ElseIf result = "D003" Then
                Shell(KANTOU44, AppWinStyle.MinimizedFocus)

            ElseIf result = "D004" Then
                System.Diagnostics.Process.Start(KANTOU45)
            ElseIf result = "D005" Then
                Shell(KANTOU48, AppWinStyle.MinimizedFocus)
            ElseIf result = "D008" Then
                System.Diagnostics.Process.Start(KANTOU50)
            ElseIf result = "D009" Then
                Shell(KANTOU51, AppWinStyle.MinimizedFocus)

            ElseIf result = "E001" Then
                ' E codes take KANSAI1 and KANSAI8. The F codes that follow continue with the
                ' other KANSAI strings.
                Shell(KANSAI1, AppWinStyle.MinimizedFocus)
            ElseIf result = "E004" Then
                Shell(KANSAI8, AppWinStyle.MinimizedFocus)
            ElseIf result = "F001" Then
                Shell(KANSAI9, AppWinStyle.MinimizedFocus)
            ElseIf result = "F002" Then
                System.Diagnostics.Process.Start(KANSAI10)
            ElseIf result = "F008" Then
                Shell(KANSAI11, AppWinStyle.MinimizedFocus)
            ElseIf result = "F009" Then
                Shell(KANSAI12, AppWinStyle.MinimizedFocus)
            ElseIf result = "F012" Then
                Shell(KANSAI14, AppWinStyle.MinimizedFocus)
            ElseIf result = "F014" Then
                Shell(KANSAI15, AppWinStyle.MinimizedFocus)
            ElseIf result = "F015" Then
                Shell(KANSAI16, AppWinStyle.MinimizedFocus)
            ElseIf result = "F016" Then
                Shell(KANSAI17, AppWinStyle.MinimizedFocus)
            ElseIf result = "F019" Then
                Shell(KANSAI19, AppWinStyle.MinimizedFocus)
            ElseIf result = "F020" Then
                Shell(KANSAI20, AppWinStyle.MinimizedFocus)

            ElseIf result = "G001" Then
                ' G codes use the SHIKOKU strings in order: G001 takes SHIKOKU1, up to G004 taking
                ' SHIKOKU4.
                Shell(SHIKOKU1, AppWinStyle.MinimizedFocus)
            ElseIf result = "G002" Then
                Shell(SHIKOKU2, AppWinStyle.MinimizedFocus)
            ElseIf result = "G003" Then
                Shell(SHIKOKU3, AppWinStyle.MinimizedFocus)
            ElseIf result = "G004" Then
                Shell(SHIKOKU4, AppWinStyle.MinimizedFocus)

            ElseIf result = "H001" Then
                ' H codes pair with the KYUUSHUU string that carries the same trailing number, for
                ' example H007 with KYUUSHUU7.
                Shell(KYUUSHUU1, AppWinStyle.MinimizedFocus)
            ElseIf result = "H004" Then
                Shell(KYUUSHUU4, AppWinStyle.MinimizedFocus)
            ElseIf result = "H006" Then
                Shell(KYUUSHUU6, AppWinStyle.MinimizedFocus)
            ElseIf result = "H007" Then
                Shell(KYUUSHUU7, AppWinStyle.MinimizedFocus)
            ElseIf result = "H009" Then
                Shell(KYUUSHUU9, AppWinStyle.MinimizedFocus)

            ElseIf result = "I011" Then
                Shell(OKINAWA1, AppWinStyle.MinimizedFocus)
            ElseIf result = "I012" Then
                Shell(OKINAWA2, AppWinStyle.MinimizedFocus)
            ElseIf result = "I013" Then
                Shell(OKINAWA3, AppWinStyle.MinimizedFocus)
            ElseIf result = "I014" Then
                Shell(OKINAWA4, AppWinStyle.MinimizedFocus)
            ElseIf result = "I015" Then
                Shell(OKINAWA5, AppWinStyle.MinimizedFocus)
            ElseIf result = "I016" Then
                Shell(OKINAWA6, AppWinStyle.MinimizedFocus)
            ElseIf result = "I018" Then
                Shell(OKINAWA8, AppWinStyle.MinimizedFocus)
            ElseIf result = "I019" Then
                Shell(OKINAWA9, AppWinStyle.MinimizedFocus)
            ElseIf result = "I020" Then
                Shell(OKINAWA10, AppWinStyle.MinimizedFocus)
            ElseIf result = "I021" Then
                Shell(OKINAWA11, AppWinStyle.MinimizedFocus)
            ElseIf result = "I022" Then
                Shell(OKINAWA12, AppWinStyle.MinimizedFocus)
            ElseIf result = "I023" Then
                Shell(OKINAWA13, AppWinStyle.MinimizedFocus)
            ElseIf result = "I024" Then
                Shell(OKINAWA14, AppWinStyle.MinimizedFocus)
            Else
                ' An unmatched code jumps into the second-list section while the Form6 banner is
                ' already showing. If RadioButton3 is not checked, that section only waits and
                ' then reaches DONE.
                GoTo JCBA
            End If
            ' A matched first-list code skips the second-list section, including its 2000 ms
            ' pause, and goes straight to DONE.
            GoTo DONE

        End If
' Reached in two ways: by falling through when RadioButton1 is not checked, or by the jump from an
' unmatched first-list code.
JCBA:
        ' Pauses this thread for 2000 ms before the second-list section. On the fall-through path
        ' this pause happens even when RadioButton3 is not checked either.
        System.Threading.Thread.Sleep(2000)

        ' Page addresses for the second list, picked by code in the If chain below. As in the
        ' first list, the name groups do not match the codes that use them: K401 to K413 use
        ' JKANSAI strings, and K601 to K811 use JKYUUSHUU strings.
        Dim JHOKKAIDO01 As String = "https://www.jcbasimul.com/radio/700/"
        Dim JHOKKAIDO02 As String = "https://www.jcbasimul.com/radio/687/"
        Dim JHOKKAIDO03 As String = "https://www.jcbasimul.com/radio/686/"
        Dim JHOKKAIDO04 As String = "https://www.jcbasimul.com/radio/693/"
        Dim JHOKKAIDO05 As String = "https://www.jcbasimul.com/radio/692/"

        Dim JTOUHOKU01 As String = "http://www.jcbasimul.com/radio/1168/"
        Dim JTOUHOKU02 As String = "http://www.jcbasimul.com/radio/719/"
        Dim JTOUHOKU03 As String = "http://www.jcbasimul.com/radio/1359/"
        Dim JTOUHOKU04 As String = "http://www.jcbasimul.com/radio/718/"
        Dim JTOUHOKU05 As String = "http://www.jcbasimul.com/radio/723/"
        Dim JTOUHOKU06 As String = "http://www.jcbasimul.com/radio/720/"
        Dim JTOUHOKU07 As String = "http://www.jcbasimul.com/radio/725/"
        Dim JTOUHOKU08 As String = "http://www.jcbasimul.com/radio/721/"
        Dim JTOUHOKU09 As String = "http://www.jcbasimul.com/radio/717/"
        Dim JTOUHOKU10 As String = "http://www.jcbasimul.com/radio/716/"
        Dim JTOUHOKU11 As String = "http://www.jcbasimul.com/radio/724/"
        Dim JTOUHOKU12 As String = "http://www.jcbasimul.com/radio/722/"

        Dim JKANTOU01 As String = "http://www.jcbasimul.com/radio/1223/"
        Dim JKANTOU02 As String = "http://www.jcbasimul.com/radio/758/"
        Dim JKANTOU03 As String = "http://www.jcbasimul.com/radio/756/"
        Dim JKANTOU04 As String = "http://www.jcbasimul.com/radio/765/"
        Dim JKANTOU05 As String = "http://www.jcbasimul.com/radio/763/"
        Dim JKANTOU06 As String = "http://www.jcbasimul.com/radio/735/"
        Dim JKANTOU07 As String = "http://www.jcbasimul.com/radio/1157/"
        Dim JKANTOU08 As String = "http://www.jcbasimul.com/radio/767/"
        Dim JKANTOU09 As String = "http://www.jcbasimul.com/radio/729/"
        Dim JKANTOU10 As String = "http://www.jcbasimul.com/radio/1348/"
        Dim JKANTOU11 As String = "http://www.jcbasimul.com/radio/762/"
        Dim JKANTOU12 As String = "http://www.jcbasimul.com/radio/757/"
        Dim JKANTOU13 As String = "http://www.jcbasimul.com/radio/755/"
        Dim JKANTOU14 As String = "http://www.jcbasimul.com/radio/727/"
        Dim JKANTOU15 As String = "http://www.jcbasimul.com/radio/1336/"
        Dim JKANTOU16 As String = "http://www.jcbasimul.com/radio/764/"
        Dim JKANTOU17 As String = "http://www.jcbasimul.com/radio/759/"
        Dim JKANTOU18 As String = "http://www.jcbasimul.com/radio/1245/"
        Dim JKANTOU19 As String = "http://www.jcbasimul.com/radio/749/"
        Dim JKANTOU20 As String = "http://www.jcbasimul.com/radio/1400/"
        Dim JKANTOU21 As String = "http://www.jcbasimul.com/radio/769/"
        Dim JKANTOU22 As String = "http://www.jcbasimul.com/radio/768/"
        Dim JKANTOU23 As String = "http://www.jcbasimul.com/radio/761/"
        Dim JKANTOU24 As String = "http://www.jcbasimul.com/radio/732/"
        Dim JKANTOU25 As String = "http://www.jcbasimul.com/radio/731/"
        Dim JKANTOU26 As String = "http://www.jcbasimul.com/radio/730/"
        Dim JKANTOU27 As String = "http://www.jcbasimul.com/radio/726/"
        Dim JKANTOU28 As String = "http://www.jcbasimul.com/radio/1279/"
        Dim JKANTOU29 As String = "http://www.jcbasimul.com/radio/766/"
        Dim JKANTOU30 As String = "http://www.jcbasimul.com/radio/754/"
        Dim JKANTOU31 As String = "http://www.jcbasimul.com/radio/734/"
        Dim JKANTOU32 As String = "http://www.jcbasimul.com/radio/1197/"

        Dim JKANSAI01 As String = "http://www.jcbasimul.com/radio/1170/"
        Dim JKANSAI02 As String = "http://www.jcbasimul.com/radio/1172/"
        Dim JKANSAI03 As String = "http://www.jcbasimul.com/radio/782/"
        Dim JKANSAI04 As String = "http://www.jcbasimul.com/radio/781/"
        Dim JKANSAI05 As String = "http://www.jcbasimul.com/radio/779/"
        Dim JKANSAI06 As String = "http://www.jcbasimul.com/radio/773/"
        Dim JKANSAI07 As String = "http://www.jcbasimul.com/radio/770/"
        Dim JKANSAI08 As String = "http://www.jcbasimul.com/radio/1333/"
        Dim JKANSAI09 As String = "http://www.jcbasimul.com/radio/780/"
        Dim JKANSAI10 As String = "http://www.jcbasimul.com/radio/778/"
        Dim JKANSAI11 As String = "http://www.jcbasimul.com/radio/776/"
        Dim JKANSAI12 As String = "http://www.jcbasimul.com/radio/1412/"

        Dim JSHIKOKU01 As String = "http://www.jcbasimul.com/radio/810/"
        Dim JSHIKOKU02 As String = "http://www.jcbasimul.com/radio/807/"
        Dim JSHIKOKU03 As String = "http://www.jcbasimul.com/radio/787/"
        Dim JSHIKOKU04 As String = "http://www.jcbasimul.com/radio/811/"
        Dim JSHIKOKU05 As String = "http://www.jcbasimul.com/radio/809/"
        Dim JSHIKOKU06 As String = "http://www.jcbasimul.com/radio/806/"
        Dim JSHIKOKU07 As String = "http://www.jcbasimul.com/radio/803/"
        Dim JSHIKOKU08 As String = "http://www.jcbasimul.com/radio/801/"
        Dim JSHIKOKU09 As String = "http://www.jcbasimul.com/radio/799/"
        Dim JSHIKOKU10 As String = "http://www.jcbasimul.com/radio/788/"
        Dim JSHIKOKU11 As String = "http://www.jcbasimul.com/radio/786/"
        Dim JSHIKOKU12 As String = "http://www.jcbasimul.com/radio/785/"
        Dim JSHIKOKU13 As String = "http://www.jcbasimul.com/radio/785/"
        Dim JSHIKOKU14 As String = "http://www.jcbasimul.com/radio/786/"
        Dim JSHIKOKU15 As String = "http://www.jcbasimul.com/radio/787/"
        Dim JSHIKOKU16 As String = "http://www.jcbasimul.com/radio/808/"
        Dim JSHIKOKU17 As String = "http://www.jcbasimul.com/radio/805/"
        Dim JSHIKOKU18 As String = "http://www.jcbasimul.com/radio/804/"
        Dim JSHIKOKU19 As String = "http://www.jcbasimul.com/radio/800/"
        Dim JSHIKOKU20 As String = "http://www.jcbasimul.com/radio/802/"

        Dim JKYUUSHUU01 As String = "http://www.jcbasimul.com/radio/1174/"
        Dim JKYUUSHUU02 As String = "http://www.jcbasimul.com/radio/823/"
        Dim JKYUUSHUU03 As String = "http://www.jcbasimul.com/radio/847/"
        Dim JKYUUSHUU04 As String = "http://www.jcbasimul.com/radio/824/"
        Dim JKYUUSHUU05 As String = "http://www.jcbasimul.com/radio/822/"
        Dim JKYUUSHUU06 As String = "http://www.jcbasimul.com/radio/846/"
        Dim JKYUUSHUU07 As String = "http://www.jcbasimul.com/radio/843/"
        Dim JKYUUSHUU08 As String = "http://www.jcbasimul.com/radio/821/"
        Dim JKYUUSHUU09 As String = "http://www.jcbasimul.com/radio/1158/"
        Dim JKYUUSHUU10 As String = "http://www.jcbasimul.com/radio/842/"
        Dim JKYUUSHUU11 As String = "http://www.jcbasimul.com/radio/1234/"
        Dim JKYUUSHUU12 As String = "http://www.jcbasimul.com/radio/828/"
        Dim JKYUUSHUU13 As String = "http://www.jcbasimul.com/radio/838/"
        Dim JKYUUSHUU14 As String = "http://www.jcbasimul.com/radio/1281/"
        Dim JKYUUSHUU15 As String = "http://www.jcbasimul.com/radio/833/"
        Dim JKYUUSHUU16 As String = "http://www.jcbasimul.com/radio/845/"
        Dim JKYUUSHUU17 As String = "http://www.jcbasimul.com/radio/825/"
        Dim JKYUUSHUU18 As String = "http://www.jcbasimul.com/radio/820/"
        Dim JKYUUSHUU19 As String = "http://www.jcbasimul.com/radio/844/"
        Dim JKYUUSHUU20 As String = "http://www.jcbasimul.com/radio/1241/"
        Dim JKYUUSHUU21 As String = "http://www.jcbasimul.com/radio/1302/"
        Dim JKYUUSHUU22 As String = "http://www.jcbasimul.com/radio/1317/"
        Dim JKYUUSHUU23 As String = "http://www.jcbasimul.com/radio/819/"
        Dim JKYUUSHUU24 As String = "http://www.jcbasimul.com/radio/818/"
        Dim JKYUUSHUU25 As String = "http://www.jcbasimul.com/radio/815/"
        Dim JKYUUSHUU26 As String = "http://www.jcbasimul.com/radio/814/"

        Dim JKYUUSHUU27 As String = "http://www.jcbasimul.com/radio/813/"
        Dim JKYUUSHUU28 As String = "http://www.jcbasimul.com/radio/812/"
        Dim JKYUUSHUU29 As String = "http://www.jcbasimul.com/radio/858/"
        Dim JKYUUSHUU30 As String = "http://www.jcbasimul.com/radio/854/"
        Dim JKYUUSHUU31 As String = "http://www.jcbasimul.com/radio/859/"
        Dim JKYUUSHUU32 As String = "http://www.jcbasimul.com/radio/857/"
        Dim JKYUUSHUU33 As String = "http://www.jcbasimul.com/radio/851/"
        Dim JKYUUSHUU34 As String = "http://www.jcbasimul.com/radio/850/"
        Dim JKYUUSHUU35 As String = "http://www.jcbasimul.com/radio/849/"
        Dim JKYUUSHUU36 As String = "http://www.jcbasimul.com/radio/1238/"
        Dim JKYUUSHUU37 As String = "http://www.jcbasimul.com/radio/1288/"
        Dim JKYUUSHUU38 As String = "http://www.jcbasimul.com/radio/856/"
        Dim JKYUUSHUU39 As String = "http://www.jcbasimul.com/radio/855/"

        Dim JOKINAWA01 As String = "http://www.jcbasimul.com/radio/865/"
        Dim JOKINAWA02 As String = "http://www.jcbasimul.com/radio/861/"
        Dim JOKINAWA03 As String = "http://www.jcbasimul.com/radio/860/"
        Dim JOKINAWA04 As String = "http://www.jcbasimul.com/radio/881/"
        Dim JOKINAWA05 As String = "http://www.jcbasimul.com/radio/880/"
        Dim JOKINAWA06 As String = "http://www.jcbasimul.com/radio/878/"
        Dim JOKINAWA07 As String = "http://www.jcbasimul.com/radio/882/"
        Dim JOKINAWA08 As String = "http://www.jcbasimul.com/radio/869/"
        Dim JOKINAWA09 As String = "http://www.jcbasimul.com/radio/877/"
        Dim JOKINAWA10 As String = "http://www.jcbasimul.com/radio/876/"

        ' Second-list path. It runs only when RadioButton3 is checked and always after the 2000 ms
        ' pause above.
        If RadioButton3.Checked Then
            ' The browser may still be initializing (the Thread.Sleep above holds up the UI thread),
            ' so wait for it before navigating.
            Await WebView21.EnsureCoreWebView2Async(Nothing)
            ' Same code extraction as the first list. There is no marker test here, and Form8 is
            ' the banner instead of Form6.
            Dim STRNG As String = ComboBox3.SelectedItem
            Dim result As String = Microsoft.VisualBasic.Left(STRNG, 4)
            ' Exact match on the code. This chain has no Else, so an unmatched code navigates
            ' nowhere and WebView21 keeps its current page, but the banner and the click script
            ' below still run.
            If result = "K101" Then
                ' Navigate returns once navigation starts, not when the page has loaded. The fixed
                ' delay further down is what gives the page time to build its player.
                WebView21.CoreWebView2.Navigate(JHOKKAIDO01)
            ElseIf result = "K102" Then
                WebView21.CoreWebView2.Navigate(JHOKKAIDO02)
            ElseIf result = "K103" Then
                WebView21.CoreWebView2.Navigate(JHOKKAIDO03)
            ElseIf result = "K104" Then
                WebView21.CoreWebView2.Navigate(JHOKKAIDO04)
            ElseIf result = "K105" Then
                WebView21.CoreWebView2.Navigate(JHOKKAIDO05)

            ElseIf result = "K201" Then
                WebView21.CoreWebView2.Navigate(JTOUHOKU01)
            ElseIf result = "K202" Then
                WebView21.CoreWebView2.Navigate(JTOUHOKU02)
            ElseIf result = "K212" Then
                WebView21.CoreWebView2.Navigate(JTOUHOKU03)
            ElseIf result = "K203" Then
                WebView21.CoreWebView2.Navigate(JTOUHOKU04)
            ElseIf result = "K204" Then
                WebView21.CoreWebView2.Navigate(JTOUHOKU05)
            ElseIf result = "K205" Then
                WebView21.CoreWebView2.Navigate(JTOUHOKU06)
            ElseIf result = "K206" Then
                WebView21.CoreWebView2.Navigate(JTOUHOKU07)
            ElseIf result = "K207" Then
                WebView21.CoreWebView2.Navigate(JTOUHOKU08)
            ElseIf result = "K208" Then
                WebView21.CoreWebView2.Navigate(JTOUHOKU09)
            ElseIf result = "K209" Then
                WebView21.CoreWebView2.Navigate(JTOUHOKU10)
            ElseIf result = "K210" Then
                WebView21.CoreWebView2.Navigate(JTOUHOKU11)
            ElseIf result = "K211" Then
                WebView21.CoreWebView2.Navigate(JTOUHOKU12)
            ElseIf result = "K213" Then
                ' K213 takes JKANTOU01. From here each JKANTOU string serves one K3xx code in list
                ' order rather than numeric order, so K327 takes JKANTOU10, between K308 and K309.
                WebView21.CoreWebView2.Navigate(JKANTOU01)

            ElseIf result = "K301" Then
                WebView21.CoreWebView2.Navigate(JKANTOU02)
            ElseIf result = "K302" Then
                WebView21.CoreWebView2.Navigate(JKANTOU03)
            ElseIf result = "K303" Then
                WebView21.CoreWebView2.Navigate(JKANTOU04)
            ElseIf result = "K304" Then
                WebView21.CoreWebView2.Navigate(JKANTOU05)
            ElseIf result = "K305" Then
                WebView21.CoreWebView2.Navigate(JKANTOU06)
            ElseIf result = "K306" Then
                WebView21.CoreWebView2.Navigate(JKANTOU07)
            ElseIf result = "K307" Then
                WebView21.CoreWebView2.Navigate(JKANTOU08)
            ElseIf result = "K308" Then
                WebView21.CoreWebView2.Navigate(JKANTOU09)
            ElseIf result = "K327" Then
                WebView21.CoreWebView2.Navigate(JKANTOU10)
            ElseIf result = "K309" Then
                WebView21.CoreWebView2.Navigate(JKANTOU11)
            ElseIf result = "K310" Then
                WebView21.CoreWebView2.Navigate(JKANTOU12)
            ElseIf result = "K311" Then
                WebView21.CoreWebView2.Navigate(JKANTOU13)
            ElseIf result = "K312" Then
                WebView21.CoreWebView2.Navigate(JKANTOU14)
            ElseIf result = "K328" Then
                WebView21.CoreWebView2.Navigate(JKANTOU15)
            ElseIf result = "K313" Then
                WebView21.CoreWebView2.Navigate(JKANTOU16)
            ElseIf result = "K315" Then
                WebView21.CoreWebView2.Navigate(JKANTOU17)
            ElseIf result = "K329" Then
                WebView21.CoreWebView2.Navigate(JKANTOU18)
            ElseIf result = "K330" Then
                WebView21.CoreWebView2.Navigate(JKANTOU19)
            ElseIf result = "K331" Then
                WebView21.CoreWebView2.Navigate(JKANTOU20)

            ElseIf result = "K316" Then
                WebView21.CoreWebView2.Navigate(JKANTOU21)
            ElseIf result = "K317" Then
                WebView21.CoreWebView2.Navigate(JKANTOU22)
            ElseIf result = "K318" Then
                WebView21.CoreWebView2.Navigate(JKANTOU23)
            ElseIf result = "K319" Then
                WebView21.CoreWebView2.Navigate(JKANTOU24)
            ElseIf result = "K320" Then
                WebView21.CoreWebView2.Navigate(JKANTOU25)
            ElseIf result = "K321" Then
                WebView21.CoreWebView2.Navigate(JKANTOU26)
            ElseIf result = "K322" Then
                WebView21.CoreWebView2.Navigate(JKANTOU27)
            ElseIf result = "K332" Then
                WebView21.CoreWebView2.Navigate(JKANTOU28)

            ElseIf result = "K323" Then
                WebView21.CoreWebView2.Navigate(JKANTOU29)
            ElseIf result = "K324" Then
                WebView21.CoreWebView2.Navigate(JKANTOU30)
            ElseIf result = "K325" Then
                WebView21.CoreWebView2.Navigate(JKANTOU31)
            ElseIf result = "K326" Then
                WebView21.CoreWebView2.Navigate(JKANTOU32)

            ElseIf result = "K401" Then
                ' K4xx codes use JKANSAI strings in list order, so K411 takes JKANSAI08, ahead of
                ' K409's JKANSAI09.
                WebView21.CoreWebView2.Navigate(JKANSAI01)
            ElseIf result = "K402" Then
                WebView21.CoreWebView2.Navigate(JKANSAI02)
            ElseIf result = "K403" Then
                WebView21.CoreWebView2.Navigate(JKANSAI03)
            ElseIf result = "K404" Then
                WebView21.CoreWebView2.Navigate(JKANSAI04)
            ElseIf result = "K405" Then
                WebView21.CoreWebView2.Navigate(JKANSAI05)
            ElseIf result = "K406" Then
                WebView21.CoreWebView2.Navigate(JKANSAI06)
            ElseIf result = "K407" Then
                WebView21.CoreWebView2.Navigate(JKANSAI07)

            ElseIf result = "K411" Then
                WebView21.CoreWebView2.Navigate(JKANSAI08)
            ElseIf result = "K409" Then
                WebView21.CoreWebView2.Navigate(JKANSAI09)
            ElseIf result = "K410" Then
                WebView21.CoreWebView2.Navigate(JKANSAI10)
            ElseIf result = "K412" Then
                WebView21.CoreWebView2.Navigate(JKANSAI11)
            ElseIf result = "K413" Then
                WebView21.CoreWebView2.Navigate(JKANSAI12)

            ElseIf result = "K501" Then
                ' K5xx codes use JSHIKOKU strings in the order the items were added. For example,
                ' K519 takes JSHIKOKU13 and K513 takes JSHIKOKU16.
                WebView21.CoreWebView2.Navigate(JSHIKOKU01)
            ElseIf result = "K502" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU02)
            ElseIf result = "K503" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU03)
            ElseIf result = "K504" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU04)
            ElseIf result = "K505" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU05)
            ElseIf result = "K506" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU06)
            ElseIf result = "K507" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU07)
            ElseIf result = "K508" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU08)
            ElseIf result = "K509" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU09)
            ElseIf result = "K510" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU10)
            ElseIf result = "K511" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU11)
            ElseIf result = "K512" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU12)
            ElseIf result = "K519" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU13)
            ElseIf result = "K520" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU14)
            ElseIf result = "K521" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU15)

            ElseIf result = "K513" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU16)
            ElseIf result = "K514" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU17)
            ElseIf result = "K515" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU18)
            ElseIf result = "K516" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU19)
            ElseIf result = "K517" Then
                WebView21.CoreWebView2.Navigate(JSHIKOKU20)

            ElseIf result = "K601" Then
                ' K6xx through K8xx all use JKYUUSHUU strings, numbered in list order. K617 takes
                ' JKYUUSHUU11, and K809 takes JKYUUSHUU39.
                WebView21.CoreWebView2.Navigate(JKYUUSHUU01)
            ElseIf result = "K602" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU02)
            ElseIf result = "K603" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU03)
            ElseIf result = "K604" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU04)
            ElseIf result = "K605" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU05)
            ElseIf result = "K606" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU06)
            ElseIf result = "K607" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU07)
            ElseIf result = "K608" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU08)
            ElseIf result = "K609" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU09)
            ElseIf result = "K610" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU10)

            ElseIf result = "K617" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU11)
            ElseIf result = "K612" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU12)
            ElseIf result = "K618" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU13)
            ElseIf result = "K619" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU14)
            ElseIf result = "K620" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU15)

            ElseIf result = "K613" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU16)
            ElseIf result = "K614" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU17)
            ElseIf result = "K615" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU18)
            ElseIf result = "K616" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU19)
            ElseIf result = "K621" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU20)
            ElseIf result = "K622" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU21)
            ElseIf result = "K623" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU22)

            ElseIf result = "K701" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU23)
            ElseIf result = "K702" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU24)
            ElseIf result = "K703" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU25)
            ElseIf result = "K704" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU26)

            ElseIf result = "K705" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU27)
            ElseIf result = "K706" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU28)

            ElseIf result = "K801" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU29)
            ElseIf result = "K802" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU30)
            ElseIf result = "K803" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU31)
            ElseIf result = "K804" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU32)
            ElseIf result = "K805" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU33)
            ElseIf result = "K806" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU34)
            ElseIf result = "K807" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU35)
            ElseIf result = "K810" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU36)
            ElseIf result = "K811" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU37)
            ElseIf result = "K808" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU38)
            ElseIf result = "K809" Then
                WebView21.CoreWebView2.Navigate(JKYUUSHUU39)

            ElseIf result = "K901" Then
                ' K9xx and KK codes use JOKINAWA strings. K901 to K903 take JOKINAWA01 to 03, and
                ' KK01 to KK07 take JOKINAWA04 to 10.
                WebView21.CoreWebView2.Navigate(JOKINAWA01)
            ElseIf result = "K902" Then
                WebView21.CoreWebView2.Navigate(JOKINAWA02)
            ElseIf result = "K903" Then
                WebView21.CoreWebView2.Navigate(JOKINAWA03)
            ElseIf result = "KK01" Then
                WebView21.CoreWebView2.Navigate(JOKINAWA04)
            ElseIf result = "KK02" Then
                WebView21.CoreWebView2.Navigate(JOKINAWA05)
            ElseIf result = "KK03" Then
                WebView21.CoreWebView2.Navigate(JOKINAWA06)
            ElseIf result = "KK04" Then
                WebView21.CoreWebView2.Navigate(JOKINAWA07)
            ElseIf result = "KK05" Then
                WebView21.CoreWebView2.Navigate(JOKINAWA08)
            ElseIf result = "KK06" Then
                WebView21.CoreWebView2.Navigate(JOKINAWA09)
            ElseIf result = "KK07" Then
                WebView21.CoreWebView2.Navigate(JOKINAWA10)

            End If

            ' Form8 is placed at the same screen point as Form6 in the first-list path. It is
            ' shown before the page has finished loading.
            Form8.StartPosition = FormStartPosition.Manual
            Form8.Location = New Point(0, 550)
            ' Label2 gets the list's current text, which after a choice is the selected item's
            ' full text.
            Form8.Label2.Text = ComboBox3.Text
            Form8.Show()

            ' Awaited delay, so the form stays responsive while the page loads. The click below
            ' needs the page to have built its player frame within these 2000 ms; on a slower page
            ' the script finds no target.
            Await Task.Delay(2000)
            ' The script takes the first element with class radioPlayer__iframe and reaches into
            ' its document, which a browser allows only when the frame shares the page's origin.
            ' It then goes through the open shadow root of player_ui to the first element matching
            ' either button class and clicks it. If any link in that chain is missing, the script
            ' throws inside the page and no click happens.
            Await WebView21.ExecuteScriptAsync("document.getElementsByClassName('radioPlayer__iframe')[0].contentWindow.document.getElementById('player_ui').shadowRoot.querySelector('.MuiButtonBase-root, .MuiIconButton-root').click()")
            ' Second delay, which keeps the handler waiting after the click. Exit Sub then leaves
            ' without passing DONE, so this path never runs the 1000 ms pause.
            Await Task.Delay(2000)
            Exit Sub

        End If

' Reached from a matched first-list code via GoTo, or by falling through when RadioButton3 is not
' checked.
DONE:
        ' Pauses for 1000 ms on the thread that runs the form before the handler returns.
        System.Threading.Thread.Sleep(1000)
        Exit Sub

' Reached only from the two placeholder checks at the top of this handler.
HELL:
        ' Closes this form first, then Application.Restart starts a new instance whose Load
        ' handlers put both placeholders back, so the user picks again from a fresh form.
        Me.Close()
        Application.Restart()


    End Sub

End Class
