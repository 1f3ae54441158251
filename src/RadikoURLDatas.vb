''' <summary>
''' Holds the station catalog as module-level StreamURLData fields, created once when the module is
''' first used, and turns it into channel lists on request. GetRadikoChannelDatas builds one
''' prefecture's default list in three steps: two fixed web entries, then the SU_RD* fields chosen
''' by a Select on Pref, then fillers chosen by position until the list reaches MaxChannel.
''' GetChannelMap calls it, copies position i into a MaxChannel-sized array at slot i, and lays the
''' user's StreamURLDatas entries over it by channel number. GetInternetRadioChannelDatas and
''' GetSimulRadioChannelDatas return fixed lists that ignore the prefecture. PrefStr and PrefStrANK
''' give each prefecture's display names by position.
''' </summary>
Public Module RadikoURLDatas

    ''' <summary>
    ''' Prefecture selector for GetRadikoChannelDatas. Members 1 to 47 are numbered without gaps, in
    ''' the same order as the first 47 entries of PrefStr and PrefStrANK, so a member's value minus
    ''' one is its index in those arrays. Each member name ends with its own number.
    ''' </summary>
    Public Enum Pref
        HOKKAIDO1 = 1
        AOMORI2 = 2
        IWATE3 = 3
        MIYAGI4 = 4
        AKITA5 = 5
        YAMAGATA6 = 6
        FUKUSHIMA7 = 7
        IBARAKI8 = 8
        TOCHIGI9 = 9
        GUNMA10 = 10
        SAITAMA11 = 11
        CHIBA12 = 12
        TOKYO13 = 13
        KANAGAWA14 = 14
        NIIGATA15 = 15
        TOYAMA16 = 16
        ISHIKAWA17 = 17
        FUKUI18 = 18
        YAMANASHI19 = 19
        NAGANO20 = 20
        GIFU21 = 21
        SHIZUOKA22 = 22
        AICHI23 = 23
        MIE24 = 24
        SHIGA25 = 25
        KYOTO26 = 26
        OSAKA27 = 27
        HYOGO28 = 28
        NARA29 = 29
        WAKAYAMA30 = 30
        TOTTORI31 = 31
        SHIMANE32 = 32
        OKAYAMA33 = 33
        HIROSHIMA34 = 34
        YAMAGUCHI35 = 35
        TOKUSHIMA36 = 36
        KAGAWA37 = 37
        EHIME38 = 38
        KOUCHI39 = 39
        FUKUOKA40 = 40
        SAGA41 = 41
        NAGASAKI42 = 42
        KUMAMOTO43 = 43
        OHITA44 = 44
        MIYAZAKI45 = 45
        KAGOSHIMA46 = 46
        OKINAWA47 = 47
        ''' <summary>
        ''' OVERSEA99 breaks the unbroken numbering. It has no Case in GetRadikoChannelDatas, so it
        ''' gets only the two leading web entries and the fillers. Its display names sit at index 47
        ''' of the string arrays, not at 98, so value-minus-one indexing holds only for 1 to 47.
        ''' </summary>
        OVERSEA99 = 99
    End Enum

    ''' <summary>
    ''' Romanized display names: 48 entries, indexed 0 to 47, kept parallel to PrefStrANK. Index n
    ''' names the prefecture whose Pref value is n + 1; for example, index 12 holds TOKYO for
    ''' TOKYO13. The final OVERSEA entry at index 47 has no enum value of 48 to match it.
    ''' </summary>
    Public PrefStr() As String = New String() {"HOKKAIDO", "AOMORI", "IWATE", "MIYAGI", "AKITA", "YAMAGATA", "FUKUSHIMA", "IBARAKI", "TOCHIGI", "GUNMA", _
    "SAITAMA", "CHIBA", "TOKYO", "KANAGAWA", "NIIGATA", "TOYAMA", "ISHIKAWA", "FUKUI", "YAMANASHI", "NAGANO", "GIFU", "SHIZUOKA", "AICHI", "MIE", "SHIGA", "KYOTO", "OSAKA", _
    "HYOGO", "NARA", "WAKAYAMA", "TOTTORI", "SHIMANE", "OKAYAMA", "HIROSHIMA", "YAMAGUCHI", "TOKUSHIMA", "KAGAWA", "EHIME", "KOUCHI", "FUKUOKA", "SAGA", "NAGASAKI", "KUMAMOTO", "OHITA", "MIYAZAKI", "KAGOSHIMA", "OKINAWA", "OVERSEA"}

    ''' <summary>
    ''' Japanese-script names in the same 48 positions as PrefStr, so one index picks the same
    ''' prefecture from both arrays. The last entry is the label for everything outside the 47
    ''' prefectures and pairs with OVERSEA. Any edit to either array has to keep both at the same
    ''' length and in the same order.
    ''' </summary>
    Public PrefStrANK() As String = New String() {"北海道", "青森県", "岩手県", "宮城県", "秋田県", "山形県", "福島県", "茨城県", "栃木県", "群馬県", _
    "埼玉県", "千葉県", "東京都", "神奈川県", "新潟県", "富山県", "石川県", "福井県", "山梨県", "長野県", "岐阜県", "静岡県", "愛知県", "三重県", "滋賀県", "京都府", "大阪府", _
    "兵庫県", "奈良県", "和歌山県", "鳥取県", "島根県", "岡山県", "広島県", "山口県", "徳島県", "香川県", "愛媛県", "高知県", "福岡県", "佐賀県", "長崎県", "熊本県", "大分県", "宮崎県", "鹿児島県", "沖縄県", "そのほか"}

#Region "ラジオ局リスト生成"
    ''' <summary>
    ''' Regional community stations follow, one field per station, grouped by region in the order
    ''' GetSimulRadioChannelDatas adds them. Each passes a display name, a stream address, a home
    ''' page, an empty fourth string, the number 1 and three empty strings. The web-radio and SU_RD*
    ''' fields further down are where those last five arguments vary.
    ''' </summary>
    Private SU_HOKKAIDO_SANKAKU As New StreamURLData("三角山放送局", "http://wm.sankakuyama.co.jp/asx/sankaku_24k.asx", "http://www.sankakuyama.co.jp/", "", 1, "", "", "")
    Private SU_HOKKAIDO_JAGA As New StreamURLData("FM JAGA", "http://www.simulradio.jp/asx/fmjaga.asx", "http://www.jaga.fm/", "", 1, "", "", "")
    Private SU_HOKKAIDO_WING As New StreamURLData("FM WING", "http://www.simulradio.jp/asx/fmwing.asx", "http://www.fmwing.com/index.html", "", 1, "", "", "")
    Private SU_HOKKAIDO_DRAMACITY As New StreamURLData("RadioD FM dramacity", "http://dramacity.jp/fmdorama_24k.asx", "http://www.dramacity.jp/", "", 1, "", "", "")
    Private SU_HOKKAIDO_KUSHIRO As New StreamURLData("FMくしろ", "http://www.simulradio.jp/asx/FmKushiro.asx", "http://www.fm946.com", "", 1, "", "", "")
    ''' <summary>
    ''' The stream and the home page share one host here, unlike most of this block, whose playlists
    ''' all come from one common directory.
    ''' </summary>
    Private SU_HOKKAIDO_WAPPY As New StreamURLData("FMわっぴ～", "http://wappy761.jp/fmwappy.asx", "http://wappy761.jp", "", 1, "", "", "")
    Private SU_HOKKAIDO_RIVEL As New StreamURLData("FMりべーる", "http://www.simulradio.jp/asx/fm837.asx", "http://www.fm837.com/", "", 1, "", "", "")
    Private SU_HOKKAIDO_NISEKO As New StreamURLData("ラジオニセコ", "http://www.radioniseko.jp/asx/radioniseko_24k.asx", "http://www.facebook.com/radioniseko", "", 1, "", "", "")
    Private SU_HOKKAIDO_IRUKA As New StreamURLData("FMいるか", "http://www.simulradio.jp/asx/iruka.asx", "http://www.fmiruka.co.jp/", "", 1, "", "", "")
    Private SU_HOKKAIDO_SAPPORO As New StreamURLData("ラジオカロスサッポロ", "http://www.simulradio.jp/asx/radiokaros.asx", "http://www.radiokaros.com/", "", 1, "", "", "")

    ''' <summary>
    ''' Tohoku block. Names starting with (臨) carry that prefix inside the first argument string
    ''' itself; no separate argument marks these stations.
    ''' </summary>
    Private SU_TOHOKU_MORIOKA As New StreamURLData("ラヂオもりおか", "http://www.simulradio.jp/asx/radiomorioka.asx", "http://www.radiomorioka.co.jp/index_pc.html", "", 1, "", "", "")
    Private SU_TOHOKU_RADIO3 As New StreamURLData("RADIO3", "http://www.simulradio.jp/asx/radio3.asx", "http://www.radio3.jp/", "", 1, "", "", "")
    Private SU_TOHOKU_MOTTOCOM As New StreamURLData("エフエム モットコム", "http://www.simulradio.jp/asx/fmmotcom.asx", "http://www.fm-mot.com/", "", 1, "", "", "")
    Private SU_TOHOKU_IWAKI As New StreamURLData("FMいわき", "http://www.simulradio.jp/asx/fm-iwaki.asx", "http://www.fm-iwaki.co.jp/cgi-bin/WebObjects/1201dac04a1.woa/", "", 1, "", "", "")
    Private SU_TOHOKU_AIDU As New StreamURLData("エフエム会津 ", "http://www.simulradio.jp/asx/FmAizu.asx", "http://www.fmaizu.com/index.shtm", "", 1, "", "", "")
    Private SU_TOHOKU_YUTOPIA As New StreamURLData("FMゆーとぴあ", "http://www.simulradio.jp/asx/FmYutopia.asx", "http://www.yutopia.or.jp/~fm763/", "", 1, "", "", "")
    Private SU_TOHOKU_YOKOTE As New StreamURLData("横手かまくらエフエム", "http://www.simulradio.jp/asx/FmYokote.asx", "http://www.fmyokote.com/", "", 1, "", "", "")
    ''' <summary>
    ''' The home page is passed as an empty string. SU_TOHOKU_TOMIOKA and SU_TOHOKU_KAMAISHI do the
    ''' same, so code that reads this value has to handle an empty one.
    ''' </summary>
    Private SU_TOHOKU_MIYAKO As New StreamURLData("(臨)みやこさいがいFM", "http://www.simulradio.jp/asx/FmMiyako.asx", "", "", 1, "", "", "")
    Private SU_TOHOKU_ISHIMAKI As New StreamURLData("(臨)ラジオ石巻 ", "http://www.simulradio.jp/asx/RadioIshinomaki.asx", "http://www.fm764.jp", "", 1, "", "", "")
    Private SU_TOHOKU_BAYWAVE As New StreamURLData("(臨)BAY WAVE", "http://www.simulradio.jp/asx/BAYWAVE.asx", "www.bay-wave.co.jp ", "", 1, "", "", "")
    Private SU_TOHOKU_IZUMI As New StreamURLData("fmいずみ", "http://www.simulradio.jp/asx/fmIzumi.asx", "http://www.fm797.co.jp/", "", 1, "", "", "")
    Private SU_TOHOKU_RINGO As New StreamURLData("(臨)りんごFM", "http://www.simulradio.jp/asx/RingoFM.asx", "http://ringo-radio.cocolog-nifty.com/", "", 1, "", "", "")
    Private SU_TOHOKU_NATORAJI As New StreamURLData("(臨)なとらじ", "http://www.simulradio.jp/asx/Natoraji.asx", "http://blog.livedoor.jp/fm_natori801mhz/", "", 1, "", "", "")
    Private SU_TOHOKU_MINAMISOUMA As New StreamURLData("(臨)南相馬ひばりエフエム", "http://www.simulradio.jp/asx/MinamisomaFM.asx", "http://minamisomasaigaifm.hostei.com/index.html", "", 1, "", "", "")
    Private SU_TOHOKU_KOURIYAMA As New StreamURLData("郡山コミュニティ放送", "http://www.simulradio.jp/asx/kocofm.asx", "http://www.kocofm.jp/", "", 1, "", "", "")
    Private SU_TOHOKU_ONAGAWA As New StreamURLData("(臨)女川さいがいFM", "http://www.simulradio.jp/asx/OnagawaFM.asx", "http://onagawafm.jp/", "", 1, "", "", "")
    Private SU_TOHOKU_KESENNNUMA As New StreamURLData("(臨)けせんぬまさいがいエフエム", "http://www.simulradio.jp/asx/kesennumaFM.asx", "http://km-saigaifm.com", "", 1, "", "", "")
    Private SU_TOHOKU_RIKUZENTAKATA As New StreamURLData("(臨)陸前高田災害FM", "http://www.simulradio.jp/asx/rikuzentakataFM.asx", "http://rikuzentakata-fm.blogspot.com/", "", 1, "", "", "")
    Private SU_TOHOKU_TOMIOKA As New StreamURLData("(臨)富岡臨時災害FM局（おだがいさまFM）", "http://www.simulradio.jp/asx/OdagaimasaFM.asx", "", "", 1, "", "", "")
    Private SU_TOHOKU_WATARI As New StreamURLData("(臨)亘理臨時災害FM局（FMあおぞら）", "http://www.simulradio.jp/asx/aozora.asx", "http://www.town.watari.miyagi.jp/index.cfm/22", "", 1, "", "", "")
    Private SU_TOHOKU_NEMALINE As New StreamURLData("FMねまらいん", "mms://hdv.nkansai.tv/ofunato", "http://www.facebook.com/Radioofunato", "", 1, "", "", "")
    Private SU_TOHOKU_OOTSUCHI As New StreamURLData("(臨)おおつちさいがいエフエム", "http://www.simulradio.jp/asx/otsuchi.asx", "http://www.town.otsuchi.iwate.jp/", "", 1, "", "", "")
    Private SU_TOHOKU_KAMAISHI As New StreamURLData("(臨)釜石災害FM", "http://www.simulradio.jp/asx/kamaishi.asx", "", "", 1, "", "", "")

    ''' <summary>
    ''' Shinetsu block: four stations, all from the common playlist directory and all with the same
    ''' fixed trailing arguments as above.
    ''' </summary>
    Private SU_SHINETSU_KENTO As New StreamURLData("FM Kento", "http://www.simulradio.jp/asx/fmkento.asx", "http://www.fmkento.com/pc/", "", 1, "", "", "")
    Private SU_SHINETSU_KARUIZAWA As New StreamURLData("FM軽井沢", "http://www.simulradio.jp/asx/fmkaruizawa.asx", "http://www.fm-karuizawa.co.jp/", "", 1, "", "", "")
    Private SU_SHINETSU_SAKUDAIRA As New StreamURLData("FMさくだいら", "http://www.simulradio.jp/asx/sakudaira.asx", "http://www.fmsakudaira.co.jp/", "", 1, "", "", "")
    Private SU_SHINETSU_ADUMINO As New StreamURLData("あづみ野FM", "http://www.simulradio.jp/asx/azumino.asx", "http://www.azuminofm.co.jp/", "", 1, "", "", "")

    ''' <summary>
    ''' Kanto block, the largest regional group at 24 fields. GetSimulRadioChannelDatas adds the
    ''' fields in this exact order.
    ''' </summary>
    Private SU_KANTO_PALULUN As New StreamURLData("FMぱるるん", "http://www.simulradio.jp/asx/fmpalulun.asx", "http://www.fmpalulun.co.jp/", "", 1, "", "", "")
    Private SU_KANTO_FLOWER As New StreamURLData("フラワーラジオ", "http://www.fm767.com/flower_64k.asx", "http://www.fm767.com/top.html", "", 1, "", "", "")
    ''' <summary>
    ''' SU_SmileFM and SU_BeachFM further down repeat this entry's and SU_KANTO_BEACH's stream and
    ''' home page under English names. They are separate objects built by separate New calls, so
    ''' editing one field leaves its counterpart as it was.
    ''' </summary>
    Private SU_KANTO_SMILE As New StreamURLData("すまいるFM", "http://www.simulradio.jp/asx/smile.asx", "http://fm767.net/main/", "", 1, "", "", "")
    Private SU_KANTO_BEACH As New StreamURLData("湘南ビーチFM", "http://www.simulradio.jp/asx/shonanbeachfma.asx", "http://www.beachfm.co.jp/", "", 1, "", "", "")
    Private SU_KANTO_SHONAN As New StreamURLData("レディオ湘南", "http://www.simulradio.jp/asx/radioshonan.asx", "http://www.radioshonan.co.jp/", "", 1, "", "", "")
    Private SU_KANTO_ODAWARA As New StreamURLData("FMおだわら", "http://www.simulradio.jp/asx/fmodawara.asx", "http://fm-odawara.com/", "", 1, "", "", "")
    Private SU_KANTO_REDSWAVE As New StreamURLData("REDS WAVE", "http://redswave.com/simul.asx", "http://redswave.com", "", 1, "", "", "")
    Private SU_KANTO_TACHIKAWA As New StreamURLData("FM たちかわ", "http://www.simulradio.jp/asx/fm-tachikawa.asx", "http://www.fm844.co.jp/", "", 1, "", "", "")
    Private SU_KANTO_NISHITOKYO As New StreamURLData("FM 西東京", "http://www.simulradio.jp/asx/fm-NishiTokyo.asx", "http://842fm.west-tokyo.co.jp", "", 1, "", "", "")
    Private SU_KANTO_KAWASAKI As New StreamURLData("かわさきFM", "http://www.simulradio.jp/asx/kawasakifm.asx", "http://www.kawasakifm.co.jp/", "", 1, "", "", "")
    Private SU_KANTO_KIRYU As New StreamURLData("FM 桐生", "http://www.simulradio.jp/asx/kiryufm.asx", "http://www.kiryu.fm/", "", 1, "", "", "")
    Private SU_KANTO_YAMATO As New StreamURLData("FMやまと", "http://www.simulradio.jp/asx/FmYamato.asx", "http://fmyamato.co.jp/", "", 1, "", "", "")
    Private SU_KANTO_TOTSUKA As New StreamURLData("FM戸塚", "http://www.simulradio.jp/asx/FmTotsuka.asx", "http://www.fm-totsuka.com/", "", 1, "", "", "")
    Private SU_KANTO_SALUS As New StreamURLData("FMサルース", "http://www.simulradio.jp/asx/FmSalus.asx", "http://www.fm-salus.jp/", "", 1, "", "", "")
    Private SU_KANTO_KAZUSA As New StreamURLData("かずさエフエム", "http://www.simulradio.jp/asx/KazusaFM.asx", "http://www.kazusafm.net", "", 1, "", "", "")
    Private SU_KANTO_CHOFU As New StreamURLData("調布FM", "http://www.simulradio.jp/asx/ChofuFM.asx", "http://www.chofu-fm.com/", "", 1, "", "", "")
    Private SU_KANTO_KASHIMA As New StreamURLData("エフエムかしま", "http://www.simulradio.jp/asx/FmKashima.asx", "http://www.767fm.com/", "", 1, "", "", "")
    ''' <summary>
    ''' The stream address gives an explicit port and a server path instead of naming an .asx
    ''' playlist.
    ''' </summary>
    Private SU_KANTO_MAEBASHI As New StreamURLData("まえばしCITYエフエム", "http://radio.maebashi.fm:8080/mwave", "http://www.maebashi.fm/", "", 1, "", "", "")
    Private SU_KANTO_KATSUSHIKA As New StreamURLData("かつしかFM", "http://www.simulradio.jp/asx/KatsushikaFM.asx", "http://www.kfm789.co.jp/", "", 1, "", "", "")
    Private SU_KANTO_SAGAMI As New StreamURLData("エフエムさがみ", "http://www.fmsagami.co.jp/asx/fmsagami.asx", "http://www.fmsagami.co.jp/", "", 1, "", "", "")
    Private SU_KANTO_RAINBOW As New StreamURLData("レインボータウンFM", "http://www.simulradio.jp/asx/RainbowtownFM.asx", "http://www.792fm.com/", "", 1, "", "", "")
    Private SU_KANTO_MUSASHINO As New StreamURLData("むさしのFM", "http://www.simulradio.jp/asx/MusashinoFM.asx", "http://www.musashino-fm.co.jp/", "", 1, "", "", "")
    Private SU_KANTO_KAON As New StreamURLData("FM kaon", "mms://hdv.nkansai.tv/kaon", "http://www.fmkaon.com/", "", 1, "", "", "")
    Private SU_KANTO_CHUO As New StreamURLData("中央エフエム", "http://www.simulradio.jp/asx/chuo_fm.asx", "http://fm840.jp/", "", 1, "", "", "")

    ''' <summary>
    ''' Tokai block. The first entry is the only one here whose playlist lives on the station's own
    ''' domain; the other five use the common directory.
    ''' </summary>
    Private SU_TOKAI_PORTWAVE As New StreamURLData("PORT WAVE", "http://www.p-wave.ne.jp/live/wmedia/portwave.asx", "http://www.p-wave.ne.jp/", "", 1, "", "", "")
    Private SU_TOKAI_CIAO As New StreamURLData("Ciao!", "http://www.simulradio.jp/asx/ciao.asx", "http://www.ciao796.com/", "", 1, "", "", "")
    Private SU_TOKAI_MIDFM As New StreamURLData("MID-FM", "http://www.simulradio.jp/asx/mid-fm761.asx", "http://761.web.co.jp/", "", 1, "", "", "")
    Private SU_TOKAI_OKAZAKI As New StreamURLData("FMおかざき", "http://www.simulradio.jp/asx/FmOkazaki.asx", "http://www.okazaki.fm/", "", 1, "", "", "")
    Private SU_TOKAI_SANQ As New StreamURLData("RADIO SANQ", "http://www.simulradio.jp/asx/RadioSANQ.asx", "http://radio.845.fm/", "", 1, "", "", "")
    Private SU_TOKAI_PITCHFM As New StreamURLData("Pitch FM", "http://www.simulradio.jp/asx/pitch.asx", "http://www.838.fm/", "", 1, "", "", "")

    ''' <summary>
    ''' Hokuriku block. Both stream addresses end in a directory path with a trailing slash, not in
    ''' a playlist file name.
    ''' </summary>
    Private SU_HOKURIKU_FMN1 As New StreamURLData("FM-N1", "http://android.fmn1.jp/live/", "http://fmn1.jp/", "", 1, "", "", "")
    Private SU_HOKURIKU_HARBOR As New StreamURLData("ハーバーステーション", "http://www.web-services.jp/harbor779/", "http://harbor779.com", "", 1, "", "", "")

    ''' <summary>
    ''' Kinki block, 20 fields. SU_KINKI_TANBA, SU_KINKI_HANAKO and SU_KINKI_MINOO take playlists
    ''' from their own hosts; the rest use the common directory.
    ''' </summary>
    Private SU_KINKI_TANBA As New StreamURLData("FM丹波", "http://fukuchiyama.fm-tanba.jp/simul.asx", "http://fukuchiyama.fm-tanba.jp/", "", 1, "", "", "")
    Private SU_KINKI_SENRI As New StreamURLData("FM 千里", "http://www.simulradio.jp/asx/fmsenri.asx", "http://www.senri-fm.jp/", "", 1, "", "", "")
    Private SU_KINKI_WAIWAI As New StreamURLData("エフエムわいわい", "http://www.simulradio.jp/asx/fmyy.asx", "http://www.tcc117.org/fmyy/", "", 1, "", "", "")
    Private SU_KINKI_HANAKO As New StreamURLData("FM HANAKO", "http://fmhanako.jp/radio/824.asx", "http://fmhanako.jp/", "", 1, "", "", "")
    Private SU_KINKI_MIKI As New StreamURLData("エフエム　みっきぃ", "http://www.simulradio.jp/asx/fm-miki.asx", "http://www.fm-miki.jp/", "", 1, "", "", "")
    Private SU_KINKI_HIRAKATA As New StreamURLData("FMひらかた", "http://www.simulradio.jp/asx/fm-hirakata.asx", "http://www.kiku-fm779.com/", "", 1, "", "", "")
    Private SU_KINKI_GENKI As New StreamURLData("FM GENKI", "http://www.simulradio.jp/asx/fm-genki.asx", "http://fmgenki.jp", "", 1, "", "", "")
    Private SU_KINKI_TANABE As New StreamURLData("FM TANABE", "http://www.simulradio.jp/asx/fm-tanabe.asx", "http://www.fm885.jp/", "", 1, "", "", "")
    Private SU_KINKI_JUNGLE As New StreamURLData("FMジャングル", "http://www.simulradio.jp/asx/fm-fungle.asx", "http://www.764.fm/", "", 1, "", "", "")
    Private SU_KINKI_BANBAN As New StreamURLData("BAN-BANラジオ", "http://www.simulradio.jp/asx/BAN-BAN_Radio.asx", "http://www.banban.jp/radio/", "", 1, "", "", "")
    Private SU_KINKI_UMEDA As New StreamURLData("ウメダFM Be Happy! 78.9", "http://www.simulradio.jp/asx/FmKita.asx", "http://www.be-happy789.com", "", 1, "", "", "")
    Private SU_KINKI_TAKARADUKA As New StreamURLData("FM宝塚", "http://www.simulradio.jp/asx/FmTakarazuka.asx", "http://835.jp", "", 1, "", "", "")
    Private SU_KINKI_BANANA As New StreamURLData("BananaFM", "http://www.simulradio.jp/asx/BananaFM.asx", "http://877.fm", "", 1, "", "", "")
    Private SU_KINKI_BEACH As New StreamURLData("FMビーチステーション", "http://www.simulradio.jp/asx/BeachStation.asx", "http://www.fm764.com/", "", 1, "", "", "")
    Private SU_KINKI_MINOO As New StreamURLData("みのおエフエム", "http://fm.minoh.net/minohfm.asx", "http://fm.minoh.net/", "", 1, "", "", "")
    Private SU_KINKI_YESFM As New StreamURLData("YES-fm", "http://www.simulradio.jp/asx/YesFM.asx", "http://www.yesfm.jp/index.php", "", 1, "", "", "")
    Private SU_KINKI_KYOTOLIVING As New StreamURLData("京都リビングエフエム", "http://www.simulradio.jp/asx/KyotoLivingFM.asx", "http://www.fm-845.com/", "", 1, "", "", "")
    Private SU_KINKI_SAKURA As New StreamURLData("さくらFM", "http://www.simulradio.jp/asx/sakura.asx", "http://sakura-fm.co.jp/", "", 1, "", "", "")
    Private SU_KINKI_AMAGASAKI As New StreamURLData("エフエムあまがさき", "http://www.simulradio.jp/asx/aiai.asx", "http://www.fmaiai.com/top5.html", "", 1, "", "", "")
    Private SU_KINKI_KUSATSU As New StreamURLData("えふえむ草津", "http://www.simulradio.jp/asx/rockets785.asx", "http://www.fm785.jp/", "", 1, "", "", "")

    ''' <summary>
    ''' The Chugoku and Shikoku blocks hold two stations each. Only SU_CHUGOKU_DARAZ streams from
    ''' its own host.
    ''' </summary>
    Private SU_CHUGOKU_CHUPI As New StreamURLData("FMちゅーピー", "http://www.simulradio.jp/asx/fm-chupea.asx", "http://chupea.fm/", "", 1, "", "", "")
    Private SU_CHUGOKU_DARAZ As New StreamURLData("DARAZ FM", "http://www.darazfm.com/streaming.asx", "http://www.darazfm.com/", "", 1, "", "", "")

    Private SU_SHIKOKU_TAKAMATSU As New StreamURLData("FM高松", "http://www.simulradio.jp/asx/fm815.asx", "http://www.fm815.com/", "", 1, "", "", "")
    Private SU_SHIKOKU_BIZAN As New StreamURLData("FMびざん", "http://www.simulradio.jp/asx/b-fm791.asx", "http://www.bfm.jp/", "", 1, "", "", "")

    ''' <summary>
    ''' Kyushu block. SU_KYUSYU_SHIMABARA and SU_KYUSYU_KITAQ take their playlists from the same
    ''' host, which is the home host of only the first of the two.
    ''' </summary>
    Private SU_KYUSYU_NOAS As New StreamURLData("NOAS FM", "http://www.simulradio.jp/asx/fmnakatsu.asx", "http://www.789.fm/", "", 1, "", "", "")
    Private SU_KYUSYU_SUNSHINE As New StreamURLData("サンシャイン エフエム", "http://www.simulradio.jp/asx/sunshinefm.asx", "http://www.sunfm.co.jp/", "", 1, "", "", "")
    Private SU_KYUSYU_AMAMI As New StreamURLData("あまみFM", "http://www.npo-d.org/simul/AmamiFM.asx", "http://www.npo-d.org", "", 1, "", "", "")
    Private SU_KYUSYU_SHIMABARA As New StreamURLData("FMしまばら", "http://www.shimabara.fm/st/fm-shimabara-live.asx", "http://www.shimabara.fm/", "", 1, "", "", "")
    Private SU_KYUSYU_KITAQ As New StreamURLData("FM KITAQ", "http://www.shimabara.fm/st/fm-kitaq-live.asx", "http://www.fm-kitaq.com/", "", 1, "", "", "")
    Private SU_KYUSYU_STARCORN As New StreamURLData("スターコーンFM", "mms://hdv.nkansai.tv/starcorn", "http://www.starcornfm.com/", "", 1, "", "", "")
    Private SU_KYUSYU_YUFUIN As New StreamURLData("ゆふいんラヂオ局", "mms://hdv.nkansai.tv/yufuin", "http://874.fm/", "", 1, "", "", "")
    Private SU_KYUSYU_TENJIN As New StreamURLData("コミュニティラジオ天神", "http://comiten.jp/live.asx", "http://comiten.jp/", "", 1, "", "", "")

    ''' <summary>
    ''' Okinawa block, the last of the regional fields and the last group added by
    ''' GetSimulRadioChannelDatas.
    ''' </summary>
    Private SU_OKINAWA_NIRAI As New StreamURLData("エフエム ニライ", "http://www.simulradio.jp/asx/fm-nirai.asx", "http://www.fm-nirai.jp/", "", 1, "", "", "")
    ''' <summary>
    ''' The stream is given by a numeric host address and a path with no playlist extension.
    ''' </summary>
    Private SU_OKINAWA_ISHIGAKI As New StreamURLData("FMいしがき", "http://118.21.140.45/Push1", "http://www.fmishigaki.jp/", "", 1, "", "", "")
    Private SU_OKINAWA_URUMA As New StreamURLData("FMうるま", "http://www.simulradio.jp/asx/uruma.asx", "http://www.fm-uruma.com/", "", 1, "", "", "")
    Private SU_OKINAWA_FM21 As New StreamURLData("FM21", "http://www.simulradio.jp/asx/Fm21inOkinawa.asx", "http://www.fm21.net/", "", 1, "", "", "")
    Private SU_OKINAWA_LEQUIO As New StreamURLData("FMレキオ", "http://www.simulradio.jp/asx/FmLequio.asx", "http://www.fmlequio.com/", "", 1, "", "", "")
    Private SU_OKINAWA_TOYOMI As New StreamURLData("FMとよみ", "http://www.simulradio.jp/asx/FmToyomi.asx", "http://www.fm-toyomi.com/", "", 1, "", "", "")
    Private SU_OKINAWA_OKIRAJI As New StreamURLData("オキラジ", "http://www.simulradio.jp/asx/okiradi.asx", "http://www.fm854.com/", "", 1, "", "", "")
    Private SU_OKINAWA_NANJO As New StreamURLData("FMなんじょう", "http://www.simulradio.jp/asx/nanjo.asx", "http://www.fm-nanjo.net/", "", 1, "", "", "")

    'web radio
    Public SU_OTTAVA As New StreamURLData("OTTAVA", "http://ottava.jp/live/frame/ottava_live.php", "http://ottava.jp/", "http://ottava.jp/live/frame_flag.txt", 2, "", "", "")
    ''' <summary>
    ''' SU_AANDG and SU_OTTAVA just above are the two entries every GetRadikoChannelDatas list
    ''' starts with. Unlike the regional stations, both pass a URL as the fourth argument and a
    ''' fifth argument other than 1: 64 here and 2 for SU_OTTAVA. SU_OTTAVA is the only Public
    ''' field; GetChannelMap also uses it as the fallback for empty slots.
    ''' </summary>
    Private SU_AANDG As New StreamURLData("AandG", "http://www.uniqueradio.jp/agplayer/ag.asx", "http://www.agqr.jp/", "http://www.uniqueradio.jp/aandg", 64, "", "", "")
    Private SU_NIKKEI As New StreamURLData("radioNIKKEI", "http://www.radionikkei.jp/contents/live.asx", "http://www.radionikkei.jp/", _
     "", 1, "", "", "")
    ''' <summary>
    ''' This field and SU_SmileFM on the next line serve two places: the front of
    ''' GetInternetRadioChannelDatas, and padding positions 8 and 7 of GetRadikoChannelDatas.
    ''' </summary>
    Private SU_BeachFM As New StreamURLData("Shonan Beach FM", "http://www.simulradio.jp/asx/shonanbeachfma.asx", "http://www.beachfm.co.jp/", "", 1, "", "", "")
    Private SU_SmileFM As New StreamURLData("Smile FM", "http://www.simulradio.jp/asx/smile.asx", "http://fm767.net/main/", "", 1, "", "", "")
    ''' <summary>
    ''' The fourth argument repeats the home page, and the fifth argument is 4. The stream URL
    ''' selects its stream through a query string. This entry fills padding position 9 when a
    ''' prefecture list is short enough to reach it.
    ''' </summary>
    Private SU_CLASSICFM As New StreamURLData("Classic fm", "http://mediaweb.musicradio.com/show.asx?StreamID=2", "http://www.classicfm.co.uk/", "http://www.classicfm.co.uk/", 4, "", "", "")

    ''' <summary>
    ''' The four 977 channels share a stream host, a home page and the value 32. They differ only in
    ''' the playlist name and in a per-channel page passed as the fourth argument. SU_977_80s and
    ''' SU_977Hitz also serve as padding positions 5 and 6.
    ''' </summary>
    Private SU_977Hitz As New StreamURLData("977 Hitz", "http://www.977music.com/tunein/web/hitz.asx", "http://www.977music.com/", "http://channels.977music.com/channels/hitz/current.html", 32, "", "", "")
    Private SU_977_80s As New StreamURLData("977 80's", "http://www.977music.com/tunein/web/80s.asx", "http://www.977music.com/", "http://channels.977music.com/channels/80s/current.html", 32, "", "", "")
    Private SU_977SJAZZ As New StreamURLData("977 S_JAZZ", "http://www.977music.com/tunein/web/smoothjazz.asx", "http://www.977music.com/", "http://channels.977music.com/channels/smoothjazz/current.html", 32, "", "", "")
    Private SU_977Oldies As New StreamURLData("977 Oldies", "http://www.977music.com/tunein/web/oldies.asx", "http://www.977music.com/", "http://channels.977music.com/channels/oldies/current.html", 32, "", "", "")

    Private SU_BBC As New StreamURLData("BBC Radio", "http://www.bbc.co.uk/worldservice/meta/tx/nb/live_infent_au_nb.asx", "http://www.bbc.co.uk/radio/", "", 1, "", "", "")
    ''' <summary>
    ''' One of three entries with the value 128 and non-empty trailing strings. Here those strings
    ''' are HTML entities; the second differs from the first only by a leading space. The fourth
    ''' argument is a page path on a separate host.
    ''' </summary>
    Private SU_FUSION As New StreamURLData("Fusion Chicago", "http://streams.fusionchicago.com/128.asx", "http://www.fusionchicago.com/", "http://load.fusionchicago.com/assets/title/", 128, "&nbsp;", " &nbsp;", "last")
    ''' <summary>
    ''' Inside a VB string literal a doubled quote stands for one quote character. The first
    ''' trailing string therefore holds a td tag whose width value is in quotes.
    ''' </summary>
    Private SU_Oldies As New StreamURLData("Alltime Oldies", "http://alltimeoldies.com/streams/highband.asx", "http://alltimeoldies.com/", "http://www.alltimeoldies.com/windowplaying.html", 128, "<td width=""266"">", "Artist:", "/font>")
    ''' <summary>
    ''' The trailing strings are an HTML tag, a colon and the start of a closing tag. This entry
    ''' fills padding position 4, and SU_FUSION fills position 2.
    ''' </summary>
    Private SU_Beatles As New StreamURLData("Beatles Radio", "http://www.beatleradio.com/tune-in/BEATLEWM128.asx", "http://www.beatlesradio.com/", "http://www.beatlesradio.com/playinnow/live.html", 128, "<NOSCRIPT>", ":", "</")
    ''' <summary>
    ''' SU_WGUC fills padding position 3.
    ''' </summary>
    Private SU_WGUC As New StreamURLData("WGUC 90.9FM", "http://azulweb.streamguys.com/wguc.asx", "http://www.wguc.org/", "", 1, "", "", "")
    Private SU_WQXR As New StreamURLData("WQXR 96.3FM", "http://htc-01.media.globix.net/COMP005996MOD1/meta/wqxr_live_high.asx", "http://www.wqxr.com/", "", 1, "", "", "")
    Private SU_Taiwan As New StreamURLData("from Taiwan", "mms://chx1.ccdntech.com/wmtencoder/rti/cbs2.wmv", "http://www.rti.org.tw/", "", 1, "", "", "")
    ''' <summary>
    ''' The three NHK entries fill the last padding positions, 13 to 15. No other list in this
    ''' module includes them.
    ''' </summary>
    Private SU_NHKR1 As New StreamURLData("NHK R1", "http://mfile.akamai.com/129931/live/reflector:46032.asx", "http://www3.nhk.or.jp/netradio/", "", 1, "", "", "")
    Private SU_NHKR2 As New StreamURLData("NHK R2", "http://mfile.akamai.com/129932/live/reflector:46056.asx", "http://www3.nhk.or.jp/netradio/", "", 1, "", "", "")
    Private SU_NHKFM As New StreamURLData("NHK FM", "http://mfile.akamai.com/129933/live/reflector:46051.asx", "http://www3.nhk.or.jp/netradio/", "", 1, "", "", "")
#End Region

#Region "ラジオ局リスト"
    ''' <summary>
    ''' Builds the default channel list for one prefecture. The order of the AddItem calls matters:
    ''' GetChannelMap copies position i into preset slot i, so the two web entries become presets 1
    ''' and 2, and the stations for PrefCode follow from preset 3. Every call passes -1 as AddItem's
    ''' second argument.
    ''' </summary>
    Public Function GetRadikoChannelDatas(ByVal PrefCode As RadikoURLDatas.Pref) As StreamURLDatas
        ' A new container is created on every call, so each caller works with a list of its own.
        Dim strURLDatas As New StreamURLDatas

        ' Every prefecture starts with these two entries, including the ones with an empty Case
        ' and OVERSEA99. This is why the padding Select below has no Case for positions 0 and 1.
        strURLDatas.AddItem(RadikoURLDatas.SU_OTTAVA, -1)
        strURLDatas.AddItem(SU_AANDG, -1)

        ' VB's Select Case runs only the first matching Case and never falls through to the next
        ' one. An empty Case such as AOMORI2 therefore adds nothing. OVERSEA99, or any value
        ' outside the enum, matches no Case and there is no Case Else, so it adds nothing either.
        Select Case PrefCode
            ' Hokkaido adds three stations, giving five entries before padding. If MaxChannel is
            ' 16, the padding loop then adds the eleven fillers for positions 5 to 15, starting
            ' with SU_977_80s.
            Case Pref.HOKKAIDO1
                strURLDatas.AddItem(SU_RDHBC, -1)
                strURLDatas.AddItem(SU_RDSTV, -1)
                strURLDatas.AddItem(SU_RDARG, -1)
            ' AOMORI2 has no stations of its own. Its list stays at the two web entries, and
            ' padding fills every position from 2 upward, starting with SU_FUSION.
            Case Pref.AOMORI2
            Case Pref.IWATE3
                strURLDatas.AddItem(SU_RDIBC, -1)
            Case Pref.MIYAGI4
                strURLDatas.AddItem(SU_RDTBC, -1)
            Case Pref.AKITA5
            Case Pref.YAMAGATA6
            Case Pref.FUKUSHIMA7
                strURLDatas.AddItem(SU_RDRFC, -1)
            ' Ibaraki, Tochigi and Gunma share the same six stations in the same order, so presets
            ' 3 to 8 match across the three. They differ only in the seventh, local station
            ' (SU_RDIBS, SU_RDBER, SU_RDGNM), which lands at preset 9.
            Case Pref.IBARAKI8
                strURLDatas.AddItem(SU_RDTBS, -1)
                strURLDatas.AddItem(SU_RDLFR, -1)
                strURLDatas.AddItem(SU_RDQRR, -1)
                strURLDatas.AddItem(SU_RDTFM, -1)
                strURLDatas.AddItem(SU_RDFMJ, -1)
                strURLDatas.AddItem(SU_RDINT, -1)
                strURLDatas.AddItem(SU_RDIBS, -1)
            Case Pref.TOCHIGI9
                strURLDatas.AddItem(SU_RDTBS, -1)
                strURLDatas.AddItem(SU_RDLFR, -1)
                strURLDatas.AddItem(SU_RDQRR, -1)
                strURLDatas.AddItem(SU_RDTFM, -1)
                strURLDatas.AddItem(SU_RDFMJ, -1)
                strURLDatas.AddItem(SU_RDINT, -1)
                strURLDatas.AddItem(SU_RDBER, -1)
            Case Pref.GUNMA10
                strURLDatas.AddItem(SU_RDTBS, -1)
                strURLDatas.AddItem(SU_RDLFR, -1)
                strURLDatas.AddItem(SU_RDQRR, -1)
                strURLDatas.AddItem(SU_RDTFM, -1)
                strURLDatas.AddItem(SU_RDFMJ, -1)
                strURLDatas.AddItem(SU_RDINT, -1)
                strURLDatas.AddItem(SU_RDGNM, -1)
            ' Saitama, Chiba, Tokyo and Kanagawa get the identical ten-station list. With the two
            ' web entries that makes twelve, so if MaxChannel is 16, padding supplies only
            ' positions 12 to 15: SU_RDNIK and the three NHK entries.
            Case Pref.SAITAMA11
                strURLDatas.AddItem(SU_RDTBS, -1)
                strURLDatas.AddItem(SU_RDLFR, -1)
                strURLDatas.AddItem(SU_RDQRR, -1)
                strURLDatas.AddItem(SU_RDTFM, -1)
                strURLDatas.AddItem(SU_RDFMJ, -1)
                strURLDatas.AddItem(SU_RDINT, -1)
                strURLDatas.AddItem(SU_RDBAY, -1)
                strURLDatas.AddItem(SU_RDYFM, -1)
                strURLDatas.AddItem(SU_RDNAC, -1)
                strURLDatas.AddItem(SU_RDRFR, -1)
            Case Pref.CHIBA12
                strURLDatas.AddItem(SU_RDTBS, -1)
                strURLDatas.AddItem(SU_RDLFR, -1)
                strURLDatas.AddItem(SU_RDQRR, -1)
                strURLDatas.AddItem(SU_RDTFM, -1)
                strURLDatas.AddItem(SU_RDFMJ, -1)
                strURLDatas.AddItem(SU_RDINT, -1)
                strURLDatas.AddItem(SU_RDBAY, -1)
                strURLDatas.AddItem(SU_RDYFM, -1)
                strURLDatas.AddItem(SU_RDNAC, -1)
                strURLDatas.AddItem(SU_RDRFR, -1)
            Case Pref.TOKYO13
                strURLDatas.AddItem(SU_RDTBS, -1)
                strURLDatas.AddItem(SU_RDLFR, -1)
                strURLDatas.AddItem(SU_RDQRR, -1)
                strURLDatas.AddItem(SU_RDTFM, -1)
                strURLDatas.AddItem(SU_RDFMJ, -1)
                strURLDatas.AddItem(SU_RDINT, -1)
                strURLDatas.AddItem(SU_RDBAY, -1)
                strURLDatas.AddItem(SU_RDYFM, -1)
                strURLDatas.AddItem(SU_RDNAC, -1)
                strURLDatas.AddItem(SU_RDRFR, -1)
            Case Pref.KANAGAWA14
                strURLDatas.AddItem(SU_RDTBS, -1)
                strURLDatas.AddItem(SU_RDLFR, -1)
                strURLDatas.AddItem(SU_RDQRR, -1)
                strURLDatas.AddItem(SU_RDTFM, -1)
                strURLDatas.AddItem(SU_RDFMJ, -1)
                strURLDatas.AddItem(SU_RDINT, -1)
                strURLDatas.AddItem(SU_RDBAY, -1)
                strURLDatas.AddItem(SU_RDYFM, -1)
                strURLDatas.AddItem(SU_RDNAC, -1)
                strURLDatas.AddItem(SU_RDRFR, -1)
            ' Niigata through Fukui, and Nagano below, each list local stations that appear in no
            ' other prefecture's Case.
            Case Pref.NIIGATA15
                strURLDatas.AddItem(SU_RDBSN, -1)
                strURLDatas.AddItem(SU_RDFNI, -1)
                strURLDatas.AddItem(SU_RDFPO, -1)
            Case Pref.TOYAMA16
                strURLDatas.AddItem(SU_RDKNB, -1)
                strURLDatas.AddItem(SU_RDFMT, -1)
            Case Pref.ISHIKAWA17
                strURLDatas.AddItem(SU_RDMRO, -1)
                strURLDatas.AddItem(SU_RDFMI, -1)
            Case Pref.FUKUI18
                strURLDatas.AddItem(SU_RDFBC, -1)
            ' Empty like AOMORI2, as are AKITA5, YAMAGATA6, OKAYAMA33, YAMAGUCHI35, TOKUSHIMA36,
            ' KAGAWA37, KOUCHI39 and SAGA41. These prefectures get only the web entries and the
            ' padding.
            Case Pref.YAMANASHI19
            Case Pref.NAGANO20
                strURLDatas.AddItem(SU_RDSBC, -1)
                strURLDatas.AddItem(SU_RDFMN, -1)
            ' Gifu and Aichi share the same five stations. Mie below repeats them with SU_RDMIE
            ' inserted before SU_RDAIC, which moves SU_RDAIC from preset 7 to preset 8.
            Case Pref.GIFU21
                strURLDatas.AddItem(SU_RDCBC, -1)
                strURLDatas.AddItem(SU_RDTOK, -1)
                strURLDatas.AddItem(SU_RDGBS, -1)
                strURLDatas.AddItem(SU_RDZIP, -1)
                strURLDatas.AddItem(SU_RDAIC, -1)
            Case Pref.SHIZUOKA22
                strURLDatas.AddItem(SU_RDSBS, -1)
                strURLDatas.AddItem(SU_RDKMX, -1)
            Case Pref.AICHI23
                strURLDatas.AddItem(SU_RDCBC, -1)
                strURLDatas.AddItem(SU_RDTOK, -1)
                strURLDatas.AddItem(SU_RDGBS, -1)
                strURLDatas.AddItem(SU_RDZIP, -1)
                strURLDatas.AddItem(SU_RDAIC, -1)
            Case Pref.MIE24
                strURLDatas.AddItem(SU_RDCBC, -1)
                strURLDatas.AddItem(SU_RDTOK, -1)
                strURLDatas.AddItem(SU_RDGBS, -1)
                strURLDatas.AddItem(SU_RDZIP, -1)
                strURLDatas.AddItem(SU_RDMIE, -1)
                strURLDatas.AddItem(SU_RDAIC, -1)
            ' Shiga through Wakayama share SU_RDABC, SU_RDMBS, SU_RDOBC, SU_RDCCL, SU_RD802,
            ' SU_RDFMO and SU_RDKIS in that relative order. Shiga and Kyoto append SU_RDFER.
            ' Kyoto, Osaka, Hyogo and Wakayama each insert one station after SU_RDOBC, which
            ' shifts every later preset up by one. Nara has only the shared seven.
            Case Pref.SHIGA25
                strURLDatas.AddItem(SU_RDABC, -1)
                strURLDatas.AddItem(SU_RDMBS, -1)
                strURLDatas.AddItem(SU_RDOBC, -1)
                strURLDatas.AddItem(SU_RDCCL, -1)
                strURLDatas.AddItem(SU_RD802, -1)
                strURLDatas.AddItem(SU_RDFMO, -1)
                strURLDatas.AddItem(SU_RDKIS, -1)
                strURLDatas.AddItem(SU_RDFER, -1)
            ' Kyoto has the longest Kinki list: nine stations, eleven entries in all. Padding
            ' therefore starts at position 11 with SU_RDNI2.
            Case Pref.KYOTO26
                strURLDatas.AddItem(SU_RDABC, -1)
                strURLDatas.AddItem(SU_RDMBS, -1)
                strURLDatas.AddItem(SU_RDOBC, -1)
                strURLDatas.AddItem(SU_RDKBS, -1)
                strURLDatas.AddItem(SU_RDCCL, -1)
                strURLDatas.AddItem(SU_RD802, -1)
                strURLDatas.AddItem(SU_RDFMO, -1)
                strURLDatas.AddItem(SU_RDKIS, -1)
                strURLDatas.AddItem(SU_RDFER, -1)
            ' Osaka and Hyogo get identical lists, with SU_RDCRK as the inserted station.
            Case Pref.OSAKA27
                strURLDatas.AddItem(SU_RDABC, -1)
                strURLDatas.AddItem(SU_RDMBS, -1)
                strURLDatas.AddItem(SU_RDOBC, -1)
                strURLDatas.AddItem(SU_RDCRK, -1)
                strURLDatas.AddItem(SU_RDCCL, -1)
                strURLDatas.AddItem(SU_RD802, -1)
                strURLDatas.AddItem(SU_RDFMO, -1)
                strURLDatas.AddItem(SU_RDKIS, -1)
            Case Pref.HYOGO28
                strURLDatas.AddItem(SU_RDABC, -1)
                strURLDatas.AddItem(SU_RDMBS, -1)
                strURLDatas.AddItem(SU_RDOBC, -1)
                strURLDatas.AddItem(SU_RDCRK, -1)
                strURLDatas.AddItem(SU_RDCCL, -1)
                strURLDatas.AddItem(SU_RD802, -1)
                strURLDatas.AddItem(SU_RDFMO, -1)
                strURLDatas.AddItem(SU_RDKIS, -1)
            Case Pref.NARA29
                strURLDatas.AddItem(SU_RDABC, -1)
                strURLDatas.AddItem(SU_RDMBS, -1)
                strURLDatas.AddItem(SU_RDOBC, -1)
                strURLDatas.AddItem(SU_RDCCL, -1)
                strURLDatas.AddItem(SU_RD802, -1)
                strURLDatas.AddItem(SU_RDFMO, -1)
                strURLDatas.AddItem(SU_RDKIS, -1)
            Case Pref.WAKAYAMA30
                strURLDatas.AddItem(SU_RDABC, -1)
                strURLDatas.AddItem(SU_RDMBS, -1)
                strURLDatas.AddItem(SU_RDOBC, -1)
                strURLDatas.AddItem(SU_RDWBS, -1)
                strURLDatas.AddItem(SU_RDCCL, -1)
                strURLDatas.AddItem(SU_RD802, -1)
                strURLDatas.AddItem(SU_RDFMO, -1)
                strURLDatas.AddItem(SU_RDKIS, -1)
            ' Tottori and Shimane share the single SU_RDBSS entry, so both show it at preset 3.
            Case Pref.TOTTORI31
                strURLDatas.AddItem(SU_RDBSS, -1)
            Case Pref.SHIMANE32
                strURLDatas.AddItem(SU_RDBSS, -1)
            Case Pref.OKAYAMA33
            Case Pref.HIROSHIMA34
                strURLDatas.AddItem(SU_RDRCC, -1)
                strURLDatas.AddItem(SU_RDHFM, -1)
            Case Pref.YAMAGUCHI35
            Case Pref.TOKUSHIMA36
            Case Pref.KAGAWA37
            Case Pref.EHIME38
                strURLDatas.AddItem(SU_RDRNB, -1)
            Case Pref.KOUCHI39
            Case Pref.FUKUOKA40
                ' Fukuoka has four stations, the most of any prefecture west of Kinki, giving six
                ' entries before padding.
                strURLDatas.AddItem(SU_RDRKB, -1)
                strURLDatas.AddItem(SU_RDKBC, -1)
                strURLDatas.AddItem(SU_RDLFM, -1)
                strURLDatas.AddItem(SU_RDFFU, -1)
            Case Pref.SAGA41
            Case Pref.NAGASAKI42
                strURLDatas.AddItem(SU_RDNBC, -1)
                strURLDatas.AddItem(SU_RDFNG, -1)
            Case Pref.KUMAMOTO43
                strURLDatas.AddItem(SU_RDRKK, -1)
                strURLDatas.AddItem(SU_RDFKM, -1)
            Case Pref.OHITA44
                strURLDatas.AddItem(SU_RDOBS, -1)
                strURLDatas.AddItem(SU_RDFOI, -1)
            Case Pref.MIYAZAKI45
                strURLDatas.AddItem(SU_RDMRT, -1)
            Case Pref.KAGOSHIMA46
                strURLDatas.AddItem(SU_RDMBC, -1)
            Case Pref.OKINAWA47
                strURLDatas.AddItem(SU_RDRBC, -1)
        End Select

        ' Padding step. Each missing position gets a fixed entry chosen by the position alone, so
        ' a prefecture with more stations skips the early fillers instead of shifting them along.
        ' If the list already holds MaxChannel entries or more, this block adds nothing.
        If strURLDatas.Item.Length < MaxChannel Then
            ' VB evaluates the For start and end values once, before the first pass, so the
            ' AddItem calls inside do not move the bounds. With 12 entries and MaxChannel at 16, i
            ' takes 12, 13, 14 and 15, adding SU_RDNIK and then SU_NHKR1, SU_NHKR2 and SU_NHKFM.
            For i As Integer = strURLDatas.Item.Length To MaxChannel - 1
                ' Positions 0 and 1 have no Case because the two web entries hold them. A position
                ' above 15 matches nothing, so with a MaxChannel above 16 the extra positions
                ' would get no filler.
                Select Case i
                    Case 2
                        strURLDatas.AddItem(RadikoURLDatas.SU_FUSION, -1)
                    Case 3
                        strURLDatas.AddItem(RadikoURLDatas.SU_WGUC, -1)
                    Case 4
                        strURLDatas.AddItem(RadikoURLDatas.SU_Beatles, -1)
                    Case 5
                        strURLDatas.AddItem(RadikoURLDatas.SU_977_80s, -1)
                    Case 6
                        strURLDatas.AddItem(RadikoURLDatas.SU_977Hitz, -1)
                    Case 7
                        strURLDatas.AddItem(RadikoURLDatas.SU_SmileFM, -1)
                    Case 8
                        strURLDatas.AddItem(RadikoURLDatas.SU_BeachFM, -1)
                    Case 9
                        strURLDatas.AddItem(RadikoURLDatas.SU_CLASSICFM, -1)
                    ' Positions 10 to 12 take the three SU_RD* entries that belong to no
                    ' prefecture Case. Padding is their only way into a list.
                    Case 10
                        strURLDatas.AddItem(RadikoURLDatas.SU_RDHOS, -1)
                    Case 11
                        strURLDatas.AddItem(RadikoURLDatas.SU_RDNI2, -1)
                    Case 12
                        strURLDatas.AddItem(RadikoURLDatas.SU_RDNIK, -1)
                    Case 13
                        strURLDatas.AddItem(SU_NHKR1, -1)
                    Case 14
                        strURLDatas.AddItem(SU_NHKR2, -1)
                    Case 15
                        strURLDatas.AddItem(SU_NHKFM, -1)
                End Select
            Next
        End If

        ' The result can exceed MaxChannel only if a Case adds more than MaxChannel minus 2
        ' stations; with the Cases above, the longest list before padding is twelve entries.
        Return strURLDatas
    End Function

    ''' <summary>
    ''' The 16 presets as the main window plays them and the Channel ReMAP tab shows them: the
    ''' area's defaults with the user's entries of cfdata laid over them, at index channel - 1.
    ''' </summary>
    Public Function GetChannelMap(ByVal PrefCode As RadikoURLDatas.Pref, ByVal cfdata As StreamURLDatas) As StreamURLData()
        ' The array has MaxChannel slots, indexed 0 to MaxChannel - 1, with preset n at index n -
        ' 1. Any slot that neither loop below writes stays Nothing.
        Dim ChannelMapData(MaxChannel - 1) As StreamURLData
        Dim tmpSD As StreamURLData
        Dim i As Integer
        ' The defaults come from GetRadikoChannelDatas, so the preset order here is the AddItem
        ' order there, including the position-based padding.
        Dim sds As StreamURLDatas = GetRadikoChannelDatas(PrefCode)
        For i = 0 To sds.Item.Length - 1
            ' AndAlso short-circuits, so ChannelName is read only when the entry is not Nothing.
            ' An entry that is Nothing or has an empty ChannelName is replaced by SU_OTTAVA, the
            ' same object that already sits in slot 0.
            If sds.Item(i) IsNot Nothing AndAlso sds.Item(i).ChannelName <> "" Then
                ChannelMapData(i) = sds.Item(i)
            Else
                ChannelMapData(i) = RadikoURLDatas.SU_OTTAVA
            End If
        Next

        ' User entries are applied in the order they appear in cfdata, so when two entries carry
        ' the same ChannelNO the later one wins. When Item is Nothing the overlay is skipped and
        ' the defaults stand.
        If cfdata.Item IsNot Nothing Then
            ' After the For loop above, i still holds sds.Item.Length. It is reset here because it
            ' is reused to count unnumbered entries.
            i = 0
            For Each tmpSD In cfdata.Item
                ' A ChannelNO from 1 to MaxChannel names a preset directly and replaces that
                ' slot's default; for example, ChannelNO 5 writes index 4. Negative numbers and
                ' numbers above MaxChannel match neither branch and are dropped.
                If tmpSD.ChannelNO > 0 AndAlso tmpSD.ChannelNO <= MaxChannel Then
                    ChannelMapData(tmpSD.ChannelNO - 1) = tmpSD
                ElseIf tmpSD.ChannelNO = 0 AndAlso i < 3 Then
                    ' Entries with ChannelNO 0 fill indexes 9, 10 and 11 (presets 10 to 12) in the
                    ' order met; a fourth or later unnumbered entry is dropped. Suppose cfdata
                    ' holds ChannelNO 0, 11, 0 in that order: the first 0 goes to index 9, the 11
                    ' goes to index 10, and the second 0 then overwrites index 10. The order of
                    ' entries in cfdata decides which one survives.
                    ChannelMapData(9 + i) = tmpSD
                    i = i + 1
                End If
            Next
        End If
        ' Each slot holds the same object that sds or cfdata holds, since StreamURLData is
        ' compared with IsNot and so is a reference type. Changing an entry through this array
        ' changes it in those sources as well.
        Return ChannelMapData
    End Function

    ''' <summary>
    ''' Returns a fixed list of fourteen web stations that does not depend on the prefecture.
    ''' SU_OTTAVA, SU_AANDG and the NHK entries are not in it. SU_BBC, SU_Oldies, SU_WQXR,
    ''' SU_977Oldies, SU_977SJAZZ and SU_Taiwan appear only in this list.
    ''' </summary>
    Public Function GetInternetRadioChannelDatas() As StreamURLDatas
        Dim strURLDatas As New StreamURLDatas

        ' The order of these calls is the list order a caller sees. The two entries that duplicate
        ' Kanto stations come first.
        strURLDatas.AddItem(SU_BeachFM, -1)
        strURLDatas.AddItem(SU_SmileFM, -1)

        strURLDatas.AddItem(SU_BBC, -1)
        strURLDatas.AddItem(SU_CLASSICFM, -1)
        strURLDatas.AddItem(SU_FUSION, -1)

        strURLDatas.AddItem(SU_Oldies, -1)
        strURLDatas.AddItem(SU_Beatles, -1)
        strURLDatas.AddItem(SU_WGUC, -1)

        strURLDatas.AddItem(SU_WQXR, -1)

        ' The four 977 channels are added together, in an order different from their field
        ' declarations: Oldies, 80s, smooth jazz, then Hitz.
        strURLDatas.AddItem(SU_977Oldies, -1)
        strURLDatas.AddItem(SU_977_80s, -1)
        strURLDatas.AddItem(SU_977SJAZZ, -1)
        strURLDatas.AddItem(SU_977Hitz, -1)

        strURLDatas.AddItem(SU_Taiwan, -1)

        Return strURLDatas
    End Function

    ''' <summary>
    ''' Returns every regional station field from the first block, 109 in all, once each and in
    ''' declaration order, region by region from Hokkaido to Okinawa. The list does not depend on
    ''' any prefecture.
    ''' </summary>
    Public Function GetSimulRadioChannelDatas() As StreamURLDatas
        Dim strURLDatas As New StreamURLDatas


        strURLDatas.AddItem(SU_HOKKAIDO_SANKAKU, -1)
        strURLDatas.AddItem(SU_HOKKAIDO_JAGA, -1)
        strURLDatas.AddItem(SU_HOKKAIDO_WING, -1)
        strURLDatas.AddItem(SU_HOKKAIDO_DRAMACITY, -1)
        strURLDatas.AddItem(SU_HOKKAIDO_KUSHIRO, -1)
        strURLDatas.AddItem(SU_HOKKAIDO_WAPPY, -1)
        strURLDatas.AddItem(SU_HOKKAIDO_RIVEL, -1)
        strURLDatas.AddItem(SU_HOKKAIDO_NISEKO, -1)
        strURLDatas.AddItem(SU_HOKKAIDO_IRUKA, -1)
        strURLDatas.AddItem(SU_HOKKAIDO_SAPPORO, -1)

        strURLDatas.AddItem(SU_TOHOKU_MORIOKA, -1)
        strURLDatas.AddItem(SU_TOHOKU_RADIO3, -1)
        strURLDatas.AddItem(SU_TOHOKU_MOTTOCOM, -1)
        strURLDatas.AddItem(SU_TOHOKU_IWAKI, -1)
        strURLDatas.AddItem(SU_TOHOKU_AIDU, -1)
        strURLDatas.AddItem(SU_TOHOKU_YUTOPIA, -1)
        strURLDatas.AddItem(SU_TOHOKU_YOKOTE, -1)
        strURLDatas.AddItem(SU_TOHOKU_MIYAKO, -1)
        strURLDatas.AddItem(SU_TOHOKU_ISHIMAKI, -1)
        strURLDatas.AddItem(SU_TOHOKU_BAYWAVE, -1)
        strURLDatas.AddItem(SU_TOHOKU_IZUMI, -1)
        strURLDatas.AddItem(SU_TOHOKU_RINGO, -1)
        strURLDatas.AddItem(SU_TOHOKU_NATORAJI, -1)
        strURLDatas.AddItem(SU_TOHOKU_MINAMISOUMA, -1)
        strURLDatas.AddItem(SU_TOHOKU_KOURIYAMA, -1)
        strURLDatas.AddItem(SU_TOHOKU_ONAGAWA, -1)
        strURLDatas.AddItem(SU_TOHOKU_KESENNNUMA, -1)
        strURLDatas.AddItem(SU_TOHOKU_RIKUZENTAKATA, -1)
        strURLDatas.AddItem(SU_TOHOKU_TOMIOKA, -1)
        strURLDatas.AddItem(SU_TOHOKU_WATARI, -1)
        strURLDatas.AddItem(SU_TOHOKU_NEMALINE, -1)
        strURLDatas.AddItem(SU_TOHOKU_OOTSUCHI, -1)
        strURLDatas.AddItem(SU_TOHOKU_KAMAISHI, -1)

        strURLDatas.AddItem(SU_SHINETSU_KENTO, -1)
        strURLDatas.AddItem(SU_SHINETSU_KARUIZAWA, -1)
        strURLDatas.AddItem(SU_SHINETSU_SAKUDAIRA, -1)
        strURLDatas.AddItem(SU_SHINETSU_ADUMINO, -1)

        ' This group includes SU_KANTO_SMILE and SU_KANTO_BEACH, while the Internet list uses
        ' their separate English-named counterparts, so the two lists never share these objects.
        strURLDatas.AddItem(SU_KANTO_PALULUN, -1)
        strURLDatas.AddItem(SU_KANTO_FLOWER, -1)
        strURLDatas.AddItem(SU_KANTO_SMILE, -1)
        strURLDatas.AddItem(SU_KANTO_BEACH, -1)
        strURLDatas.AddItem(SU_KANTO_SHONAN, -1)
        strURLDatas.AddItem(SU_KANTO_ODAWARA, -1)
        strURLDatas.AddItem(SU_KANTO_REDSWAVE, -1)
        strURLDatas.AddItem(SU_KANTO_TACHIKAWA, -1)
        strURLDatas.AddItem(SU_KANTO_NISHITOKYO, -1)
        strURLDatas.AddItem(SU_KANTO_KAWASAKI, -1)
        strURLDatas.AddItem(SU_KANTO_KIRYU, -1)
        strURLDatas.AddItem(SU_KANTO_YAMATO, -1)
        strURLDatas.AddItem(SU_KANTO_TOTSUKA, -1)
        strURLDatas.AddItem(SU_KANTO_SALUS, -1)
        strURLDatas.AddItem(SU_KANTO_KAZUSA, -1)
        strURLDatas.AddItem(SU_KANTO_CHOFU, -1)
        strURLDatas.AddItem(SU_KANTO_KASHIMA, -1)
        strURLDatas.AddItem(SU_KANTO_MAEBASHI, -1)
        strURLDatas.AddItem(SU_KANTO_KATSUSHIKA, -1)
        strURLDatas.AddItem(SU_KANTO_SAGAMI, -1)
        strURLDatas.AddItem(SU_KANTO_RAINBOW, -1)
        strURLDatas.AddItem(SU_KANTO_MUSASHINO, -1)
        strURLDatas.AddItem(SU_KANTO_KAON, -1)
        strURLDatas.AddItem(SU_KANTO_CHUO, -1)


        strURLDatas.AddItem(SU_TOKAI_PORTWAVE, -1)
        strURLDatas.AddItem(SU_TOKAI_CIAO, -1)
        strURLDatas.AddItem(SU_TOKAI_MIDFM, -1)
        strURLDatas.AddItem(SU_TOKAI_OKAZAKI, -1)
        strURLDatas.AddItem(SU_TOKAI_SANQ, -1)
        strURLDatas.AddItem(SU_TOKAI_PITCHFM, -1)

        strURLDatas.AddItem(SU_HOKURIKU_FMN1, -1)
        strURLDatas.AddItem(SU_HOKURIKU_HARBOR, -1)

        strURLDatas.AddItem(SU_KINKI_TANBA, -1)
        strURLDatas.AddItem(SU_KINKI_SENRI, -1)
        strURLDatas.AddItem(SU_KINKI_WAIWAI, -1)
        strURLDatas.AddItem(SU_KINKI_HANAKO, -1)
        strURLDatas.AddItem(SU_KINKI_MIKI, -1)
        strURLDatas.AddItem(SU_KINKI_HIRAKATA, -1)
        strURLDatas.AddItem(SU_KINKI_GENKI, -1)
        strURLDatas.AddItem(SU_KINKI_TANABE, -1)
        strURLDatas.AddItem(SU_KINKI_JUNGLE, -1)
        strURLDatas.AddItem(SU_KINKI_BANBAN, -1)
        strURLDatas.AddItem(SU_KINKI_UMEDA, -1)
        strURLDatas.AddItem(SU_KINKI_TAKARADUKA, -1)
        strURLDatas.AddItem(SU_KINKI_BANANA, -1)
        strURLDatas.AddItem(SU_KINKI_BEACH, -1)
        strURLDatas.AddItem(SU_KINKI_MINOO, -1)
        strURLDatas.AddItem(SU_KINKI_YESFM, -1)
        strURLDatas.AddItem(SU_KINKI_KYOTOLIVING, -1)
        strURLDatas.AddItem(SU_KINKI_SAKURA, -1)
        strURLDatas.AddItem(SU_KINKI_AMAGASAKI, -1)
        strURLDatas.AddItem(SU_KINKI_KUSATSU, -1)

        strURLDatas.AddItem(SU_CHUGOKU_CHUPI, -1)
        strURLDatas.AddItem(SU_CHUGOKU_DARAZ, -1)

        strURLDatas.AddItem(SU_SHIKOKU_TAKAMATSU, -1)
        strURLDatas.AddItem(SU_SHIKOKU_BIZAN, -1)

        strURLDatas.AddItem(SU_KYUSYU_NOAS, -1)
        strURLDatas.AddItem(SU_KYUSYU_SUNSHINE, -1)
        strURLDatas.AddItem(SU_KYUSYU_AMAMI, -1)
        strURLDatas.AddItem(SU_KYUSYU_SHIMABARA, -1)
        strURLDatas.AddItem(SU_KYUSYU_KITAQ, -1)
        strURLDatas.AddItem(SU_KYUSYU_STARCORN, -1)
        strURLDatas.AddItem(SU_KYUSYU_YUFUIN, -1)
        strURLDatas.AddItem(SU_KYUSYU_TENJIN, -1)

        strURLDatas.AddItem(SU_OKINAWA_NIRAI, -1)
        strURLDatas.AddItem(SU_OKINAWA_ISHIGAKI, -1)
        strURLDatas.AddItem(SU_OKINAWA_URUMA, -1)
        strURLDatas.AddItem(SU_OKINAWA_FM21, -1)
        strURLDatas.AddItem(SU_OKINAWA_LEQUIO, -1)
        strURLDatas.AddItem(SU_OKINAWA_TOYOMI, -1)
        strURLDatas.AddItem(SU_OKINAWA_OKIRAJI, -1)
        strURLDatas.AddItem(SU_OKINAWA_NANJO, -1)

        Return strURLDatas
    End Function

#End Region

#Region "簡易結果"
    ''' <summary>
    ''' The SU_RD* fields used by GetRadikoChannelDatas and its padding start here. Most follow one
    ''' pattern: a backslash plus a code as the second argument, the same code without the backslash
    ''' as the fourth, the value 16, and three empty strings.
    ''' </summary>
    Private SU_RDNIK As New StreamURLData("radioNIKKEI-1", _
                                             "\RN1", _
                                             "http://www.radionikkei.jp/", _
                                             "RN1", _
                                             16, "", "", "")
    Private SU_RDNI2 As New StreamURLData("radioNIKKEI-2", _
                                             "\RN2", _
                                             "http://www.radionikkei.jp/", _
                                             "RN2", _
                                             16, "", "", "")
    ''' <summary>
    ''' SU_RDHOS, SU_RDNI2 and SU_RDNIK belong to no prefecture Case. They reach a list only through
    ''' padding positions 10, 11 and 12.
    ''' </summary>
    Private SU_RDHOS As New StreamURLData("Housou Daigaku", _
                                             "\HOUSOU-DAIGAKU", _
                                             "http://www.ouj.ac.jp/hp/bangumi2/bangumi.php", _
                                             "HOUSOU-DAIGAKU", _
                                             16, "", "", "")
    Private SU_RDTBS As New StreamURLData("TBS Radio", _
                                             "\TBS", _
                                             "http://www.tbs.co.jp/radio/", _
                                             "TBS", 16, "", "", "")
    Private SU_RDQRR As New StreamURLData("QR(Bunka)", _
                                             "\QRR", _
                                             "http://www.joqr.co.jp/", _
                                             "QRR", 16, "", "", "")
    Private SU_RDLFR As New StreamURLData("LF(Nippon)", _
                                             "\LFR", _
                                             "http://www.1242.com/", _
                                             "LFR", 16, "", "", "")
    ''' <summary>
    ''' SU_RDFMJ breaks the pattern: its fourth argument is a URL instead of the code, and its fifth
    ''' argument is a value no other field uses.
    ''' </summary>
    Private SU_RDFMJ As New StreamURLData("J-Wave", _
                                             "\FMJ", _
                                             "http://www.j-wave.co.jp/", _
                                             "http://www.j-wave.co.jp/top/xml/now_on_air_song.xml", 65536, "", "", "")
    ''' <summary>
    ''' The only SU_RD* entry with non-empty trailing strings, which are three underscore-joined
    ''' names. Its code FMT does not belong to SU_RDFMT further down, which uses FMTOYAMA; the code
    ''' comes from these arguments, not from the field name.
    ''' </summary>
    Private SU_RDTFM As New StreamURLData("TOKYO FM", _
                                             "\FMT", _
                                             "http://www.tfm.co.jp/", _
                                             "http://www.tfm.co.jp/top/xml/noamusic.xml", _
                                             8, "program_name", "artist_name", "music_name")
    ''' <summary>
    ''' Like SU_RDFMJ, this entry has a URL where the code would go. The values from 131072 to
    ''' 131086 given to this field and several later ones are all different from each other.
    ''' </summary>
    Private SU_RDINT As New StreamURLData("Inter FM", _
                                               "\INT", _
                                               "http://www.interfm.co.jp/", _
                                               "http://www.interfm.co.jp/flashLED/nowplayingflash2.cgi", 131072, "", "", "")
    Private SU_RDRFR As New StreamURLData("Radio Nippon", _
                                             "\JORF", _
                                             "http://www.jorf.co.jp/", _
                                             "JORF", 16, "", "", "")
    ''' <summary>
    ''' For SU_RDBAY, SU_RDNAC, SU_RDARG, SU_RDKMX, SU_RDFFU and SU_RDAIC, the fourth argument
    ''' repeats the home page URL exactly.
    ''' </summary>
    Private SU_RDBAY As New StreamURLData("bayfm78", _
                                                       "\BAYFM78", _
                                                       "http://www.bayfm.co.jp/", _
                                                       "http://www.bayfm.co.jp/", 131079, "", "", "")
    Private SU_RDNAC As New StreamURLData("NACK5", _
                                                        "\NACK5", _
                                                        "http://www.nack5.co.jp/", _
                                                       "http://www.nack5.co.jp/", 131080, "", "", "")
    ''' <summary>
    ''' The fourth argument is a query script on a host separate from the home page.
    ''' </summary>
    Private SU_RDYFM As New StreamURLData("FM Yokohama", _
                                                       "\YFM", _
                                                       "http://www.fmyokohama.co.jp/index.html", _
                                                       "http://search.fmyokohama.co.jp/songsearch/query/getnowsong.php", 131081, "", "", "")
    Private SU_RDIBS As New StreamURLData("IBS Ibaraki", _
                                                       "\IBS", _
                                                       "http://www.ibs-radio.com/", _
                                                       "IBS", 16, "", "", "")
    Private SU_RDGNM As New StreamURLData("FM GUNMA", _
                                                       "\FMGUNMA", _
                                                       "http://www.fmgunma.com/", _
                                                       "FMGUNMA", 16, "", "", "")
    ''' <summary>
    ''' The fourth-argument URL is on a host shared with SU_RDZIP and different from either
    ''' station's home page. SU_RDBER is added only for Tochigi.
    ''' </summary>
    Private SU_RDBER As New StreamURLData("Radio BERRY", _
                                                       "\RADIOBERRY", _
                                                       "http://www.berry.co.jp/", _
                                                       "http://noa.media-click.net/fm/tochigi/now.html", 131082, "", "", "")
    ''' <summary>
    ''' The Kinki SU_RD* entries start here. SU_RDCCL, SU_RD802 and SU_RDKIS pass URLs in the fourth
    ''' position; the rest keep the code pattern.
    ''' </summary>
    Private SU_RDABC As New StreamURLData("ABC Radio", _
                                                       "\ABC", _
                                                       "http://abc1008.com/", _
                                                       "ABC", 16, "", "", "")
    Private SU_RDMBS As New StreamURLData("MBS Radio", _
                                                    "\MBS", _
                                                    "http://www.mbs1179.com/", _
                                                       "MBS", 16, "", "", "")
    Private SU_RDOBC As New StreamURLData("Radio Osaka", _
                                                               "\OBC", _
                                                               "http://www.obc1314.co.jp/", _
                                                               "OBC", 16, "", "", "")
    Private SU_RDCCL As New StreamURLData("FM COCOLO", _
                                                               "\CCL", _
                                                               "http://www.cocolo.co.jp/", _
                                                               "http://www.cocolo.co.jp/nowonair/noaline.php", 262144, "", "", "")
    Private SU_RD802 As New StreamURLData("FM 802", _
                                                               "\802", _
                                                               "http://funky802.com/", _
                                                               "http://funky802.com/php_function/noachange.php", 524288, "", "", "")
    Private SU_RDFMO As New StreamURLData("FM Osaka", _
                                                               "\FMO", _
                                                               "http://fmosaka.net/", _
                                                               "FMO", 16, "", "", "")
    Private SU_RDCRK As New StreamURLData("Radio KANSAI", _
                                                               "\CRK", _
                                                               "http://jocr.jp/index.html", _
                                                               "CRK", 16, "", "", "")
    Private SU_RDKBS As New StreamURLData("KBS Kyoto", _
                                                               "\KBS", _
                                                               "http://www.kbs-kyoto.co.jp/", _
                                                               "KBS", 16, "", "", "")
    Private SU_RDWBS As New StreamURLData("WBS Wakayama", _
                                                               "\WBS", _
                                                               "http://wbs.co.jp/", _
                                                               "WBS", 16, "", "", "")
    ''' <summary>
    ''' The code KISSFMKOBE does not match the field name's suffix. Every Kinki prefecture includes
    ''' this entry, as the last of the shared seven.
    ''' </summary>
    Private SU_RDKIS As New StreamURLData("Kiss-FM KOBE", _
                                                               "\KISSFMKOBE", _
                                                               "http://www.kiss-fm.co.jp/", _
                                                               "http://www.kiss-fm.co.jp/ajax/now_playing/", 131077, "", "", "")
    ''' <summary>
    ''' SU_RDFER is added only for Shiga and Kyoto, as the last station in each list.
    ''' </summary>
    Private SU_RDFER As New StreamURLData("e-radio", _
                                                               "\E-RADIO", _
                                                               "http://www.e-radio.co.jp/index.html", _
                                                               "E-RADIO", 16, "", "", "")

    ''' <summary>
    ''' Tokai entries. SU_RDCBC, SU_RDTOK and SU_RDGBS follow the code pattern; SU_RDZIP, SU_RDMIE
    ''' and SU_RDAIC pass URLs and values that no other field uses.
    ''' </summary>
    Private SU_RDCBC As New StreamURLData("CBC Radio", _
                                                               "\CBC", _
                                                               "http://hicbc.com/radio/", _
                                                               "CBC", 16, "", "", "")
    Private SU_RDTOK As New StreamURLData("TOKAI Radio", _
                                                                          "\TOKAIRADIO", _
                                                                          "http://www.tokairadio.co.jp/", _
                                                                          "TOKAIRADIO", 16, "", "", "")
    Private SU_RDGBS As New StreamURLData("Gifu Chan", _
                                                               "\GBS", _
                                                               "http://www.zf-web.com/radioguide.php", _
                                                               "GBS", 16, "", "", "")
    Private SU_RDZIP As New StreamURLData("ZIP-FM 77.8", _
                                                               "\ZIP-FM", _
                                                               "http://zip-fm.co.jp/index1.asp", _
                                                               "http://noa.media-click.net/fm/zip-fm/include/today.html", 1048576, "", "", "")
    ''' <summary>
    ''' Added only for Mie, between SU_RDZIP and SU_RDAIC.
    ''' </summary>
    Private SU_RDMIE As New StreamURLData("FM MIE", _
                                                               "\FMMIE", _
                                                               "http://www.fmmie.jp/", _
                                                               "http://www.fmmie.jp/noa_tfm/inline.html", 2097152, "", "", "")
    Private SU_RDAIC As New StreamURLData("FM Aichi", _
                                                              "\FMAICHI", _
                                                              "http://fma.co.jp/pc/home/index.php", _
                                                              "http://fma.co.jp/pc/home/index.php", 4194304, "", "", "")
    ''' <summary>
    ''' Hokkaido entries. SU_RDARG alone passes a URL, its own home page, in the fourth position.
    ''' </summary>
    Private SU_RDHBC As New StreamURLData("HBC Radio", _
                                                              "\HBC", _
                                                              "http://www.hbc.jp/radio/", _
                                                              "HBC", 16, "", "", "")
    Private SU_RDSTV As New StreamURLData("STV Radio", _
                                                                         "\STV", _
                                                                         "http://www.stv.ne.jp/radio/index.html", _
                                                                         "STV", 16, "", "", "")
    Private SU_RDARG As New StreamURLData("AIR-G", _
                                                                         "\AIR-G", _
                                                                         "http://www.air-g.co.jp/", _
                                                                         "http://www.air-g.co.jp/", 131074, "", "", "")
    ''' <summary>
    ''' Fukuoka's four entries. SU_RDLFM and SU_RDFFU pass URLs in the fourth position, the first of
    ''' them an XML file.
    ''' </summary>
    Private SU_RDRKB As New StreamURLData("RKB Radio", _
                                                              "\RKB", _
                                                              "http://rkbr.jp/index2.html", _
                                                              "RKB", 16, "", "", "")
    Private SU_RDKBC As New StreamURLData("KBC Radio", _
                                                              "\KBC", _
                                                              "http://www.kbc.co.jp/radio/", _
                                                              "KBC", 16, "", "", "")
    Private SU_RDLFM As New StreamURLData("Love FM", _
                                                              "\LOVEFM", _
                                                              "http://lovefm.co.jp/pc/ln_top.php", _
                                                              "http://lovefm.co.jp/misc/song.xml", 131073, "", "", "")
    Private SU_RDFFU As New StreamURLData("FM FUKUOKA", _
                                                              "\FMFUKUOKA", _
                                                              "http://fmfukuoka.co.jp/index2.php", _
                                                              "http://fmfukuoka.co.jp/index2.php", 131085, "", "", "")
    ''' <summary>
    ''' From here to the end, every field keeps the code pattern with the value 16, except SU_RDKMX.
    ''' </summary>
    Private SU_RDRCC As New StreamURLData("RCC Chugoku", _
                                                              "\RCC", _
                                                              "http://www.1350.jp/", _
                                                                         "RCC", 16, "", "", "")
    Private SU_RDHFM As New StreamURLData("HFM", _
                                                              "\HFM", _
                                                              "http://hfmweb.jp/", _
                                                              "HFM", 16, "", "", "")
    Private SU_RDSBS As New StreamURLData("SBS Shizuoka", _
                                                              "\SBS", _
                                                              "http://www.at-s.com/sbsradio/", _
                                                              "SBS", 16, "", "", "")
    Private SU_RDKMX As New StreamURLData("K-MIX", _
                                                              "\K-MIX", _
                                                              "http://www.k-mix.co.jp/", _
                                                              "http://www.k-mix.co.jp/", 131086, "", "", "")
    Private SU_RDSBC As New StreamURLData("SBC Shinetsu", _
                                                              "\SBC", _
                                                              "http://sbc21.co.jp/blogwp/radio/", _
                                                              "SBC", 16, "", "", "")
    Private SU_RDFMN As New StreamURLData("FM Nagano", _
                                                              "\FMN", _
                                                              "http://www.fmnagano.co.jp/whatfmn/index.html", _
                                                              "FMN", 16, "", "", "")
    Private SU_RDMRO As New StreamURLData("MRO Radio", _
                                                              "\MRO", _
                                                              "http://www.mro.co.jp/radio/", _
                                                              "MRO", 16, "", "", "")
    ''' <summary>
    ''' The code HELLOFIVE does not match the field suffix FMI.
    ''' </summary>
    Private SU_RDFMI As New StreamURLData("HELLO FIVE", _
                                                              "\HELLOFIVE", _
                                                              "http://hellofive.jp/index.html", _
                                                              "HELLOFIVE", 16, "", "", "")
    Private SU_RDMBC As New StreamURLData("MBC Radio", _
                                                              "\MBC", _
                                                              "http://www.mbc.co.jp/radio/index.php", _
                                                              "MBC", 16, "", "", "")
    Private SU_RDRKK As New StreamURLData("RKK Kumamoto", _
                                                              "\RKK", _
                                                              "http://rkk.jp/1197/", _
                                                              "RKK", 16, "", "", "")
    Private SU_RDFKM As New StreamURLData("FM Kumamoto", _
                                                              "\FMK", _
                                                              "http://www.fmk.fm/index.html", _
                                                              "FMK", 16, "", "", "")
    Private SU_RDNBC As New StreamURLData("NBC Nagasaki", _
                                                              "\NBC", _
                                                              "http://www.nbc-nagasaki.co.jp/radio/", _
                                                              "NBC", 16, "", "", "")
    Private SU_RDFNG As New StreamURLData("FM Nagasaki", _
                                                              "\FMNAGASAKI", _
                                                              "http://www.fmnagasaki.co.jp/index.html", _
                                                              "FMNAGASAKI", 16, "", "", "")
    ''' <summary>
    ''' Shared by the Tottori and Shimane Cases.
    ''' </summary>
    Private SU_RDBSS As New StreamURLData("BSS Sanin", _
                                                              "\BSS", _
                                                              "http://bss.jp/radio/index.html", _
                                                              "BSS", 16, "", "", "")
    Private SU_RDFBC As New StreamURLData("FBC Radio", _
                                                              "\FBC", _
                                                              "http://www2.fbc.jp/radio/", _
                                                              "FBC", 16, "", "", "")
    Private SU_RDIBC As New StreamURLData("IBC Iwate", _
                                                              "\IBC", _
                                                              "http://www.ibc.co.jp/radio/", _
                                                              "IBC", 16, "", "", "")
    Private SU_RDTBC As New StreamURLData("TBC Radio", _
                                                              "\TBC", _
                                                              "http://www.tbc-sendai.co.jp/02radio/index.html", _
                                                              "TBC", 16, "", "", "")
    Private SU_RDRFC As New StreamURLData("Radio Fukushima", _
                                                              "\RFC", _
                                                              "http://www.rfc.jp/", _
                                                              "RFC", 16, "", "", "")
    Private SU_RDBSN As New StreamURLData("BSN Radio", _
                                                              "\BSN", _
                                                              "http://www.ohbsn.com/radio/", _
                                                              "BSN", 16, "", "", "")
    Private SU_RDFNI As New StreamURLData("FM NIIGATA", _
                                                              "\FMNIIGATA", _
                                                              "http://www.fmniigata.com/", _
                                                              "FMNIIGATA", 16, "", "", "")
    Private SU_RDFPO As New StreamURLData("FM PORT", _
                                                              "\FMPORT", _
                                                              "http://www.fmport.com/", _
                                                              "FMPORT", 16, "", "", "")
    Private SU_RDKNB As New StreamURLData("KNB Radio", _
                                                              "\KNB", _
                                                              "http://www.knb.ne.jp/radio/", _
                                                              "KNB", 16, "", "", "")
    Private SU_RDFMT As New StreamURLData("FM TOYAMA", _
                                                              "\FMTOYAMA", _
                                                              "http://www.fmtoyama.co.jp/", _
                                                              "FMTOYAMA", 16, "", "", "")
    Private SU_RDOBS As New StreamURLData("OBS Radio", _
                                                              "\OBS", _
                                                              "http://www.e-obs.com/radio/", _
                                                              "OBS", 16, "", "", "")
    ''' <summary>
    ''' The code keeps its underscore in both places, with the backslash form in the second argument
    ''' and the bare form in the fourth.
    ''' </summary>
    Private SU_RDFOI As New StreamURLData("FM OITA", _
                                                              "\FM_OITA", _
                                                              "http://www.fmoita.co.jp/index.html", _
                                                              "FM_OITA", 16, "", "", "")

    Private SU_RDMRT As New StreamURLData("MRT Miyazaki", _
                                                              "\MRT", _
                                                              "http://mrt.jp/radio/", _
                                                              "MRT", 16, "", "", "")

    Private SU_RDRNB As New StreamURLData("RNB Nankai", _
                                                              "\RNB", _
                                                              "http://www.rnb.co.jp/", _
                                                              "RNB", 16, "", "", "")
    ''' <summary>
    ''' The last field, added only for Okinawa as that prefecture's single station.
    ''' </summary>
    Private SU_RDRBC As New StreamURLData("RBC Ryukyu", _
                                                              "\RBC", _
                                                              "http://www.rbc.co.jp/", _
                                                              "RBC", 16, "", "", "")

#End Region
End Module
