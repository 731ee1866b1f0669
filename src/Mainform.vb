Imports System.Windows.Forms

''' <summary>
''' Mainform is a small always-on-top window. Typing fills the grid with matches from namesi.
''' Clicking a row, or changing the quantity, copies that row's command with the quantity filled in.
''' </summary>
Public Class Mainform

    ''' <summary>
    ''' Places the form and builds the search table once at start-up. The table is never rebuilt
    ''' afterwards.
    ''' </summary>
    Private Sub Mainform_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '窗体默认位置屏幕居中显示
        Me.Left = (Screen.PrimaryScreen.Bounds.Width - Me.Width) \ 2
        ' This uses the same integer centring vertically. A 1080-pixel-high screen and a
        ' 271-pixel-high form give Top = 404.
        Me.Top = (Screen.PrimaryScreen.Bounds.Height - Me.Height) \ 2
        ' This must run before any search, since ShowMatches reads namesi and Load runs before the user
        ' can type. The argument is the placeholder text that the copy handlers look for, not a
        ' count.
        FillNames("num")
    End Sub

    ''' <summary>
    ''' The bound 542 gives slots 0 to 542. Slot 0 is never filled and every loop starts at 1.
    ''' Adding an entry means raising this bound, the loop end in FillNames and the loop end in ShowMatches
    ''' together.
    ''' </summary>
    Dim namesi(542) As String '用于存放所有名称，中文和英文
    ''' <summary>
    ''' Inside FillNames the String parameter with the same name hides this Integer field. Every
    ''' concatenation there uses the parameter, which holds the placeholder text passed by
    ''' Mainform_Load, and never this field.
    ''' </summary>
    Dim num As Integer
    ''' <summary>
    ''' FillNames fills namesi with one entry per spawnable thing, as fields split by |. Field 0 is the
    ''' category (pinyin then Chinese), field 1 the Chinese name, field 2 the command with the num
    ''' placeholder. The loop at the end appends the pinyin of the whole entry, with spaces removed,
    ''' after one more |, so pinyin typed without spaces can match. Names and commands must not
    ''' contain |, or the Split in ShowMatches would no longer find the name and command at positions 1
    ''' and 2.
    ''' </summary>
    Sub FillNames(num As String)
        'http://www.dstwiki.com/wiki/Food#Dragonfruit
        '材料
        namesi(1) = "cailiao材料|草|c_give(""cutgrass""," & num & ")" '这里是拼音部分
        ' Every row of a group carries the same category prefix, so typing 材料 or cailiao lists all
        ' of rows 1 to 72. The other groups run 73 to 110, 111 to 248, 249 to 325, 326 to 429, 430
        ' to 503 and 504 to 542.
        namesi(2) = "cailiao材料|树枝|c_give(""twigs""," & num & ")"
        ' Each entry is built by joining literal text with the num parameter. With num = "num",
        ' this slot holds cailiao材料|木头|c_give("log",num) until the closing loop appends the pinyin
        ' field. The doubled quotes put one quote character into the string, so the copied command
        ' keeps the item id in quotes.
        namesi(3) = "cailiao材料|木头|c_give(""log""," & num & ")"
        namesi(4) = "cailiao材料|木炭|c_give(""charcoal""," & num & ")"
        namesi(5) = "cailiao材料|灰|c_give(""ash""," & num & ")"
        namesi(6) = "cailiao材料|采下的芦苇|c_give(""cutreeds""," & num & ")"
        namesi(7) = "cailiao材料|荧光果|c_give(""lightbulb""," & num & ")"
        namesi(8) = "cailiao材料|花瓣|c_give(""petals""," & num & ")"
        namesi(9) = "cailiao材料|噩梦花瓣|c_give(""petals_evil""," & num & ")"
        namesi(10) = "cailiao材料|松果|c_give(""pinecone""," & num & ")"
        namesi(11) = "cailiao材料|叶子|c_give(""foliage""," & num & ")"
        namesi(12) = "cailiao材料|摘下的苔藓|c_give(""cutlichen""," & num & ")"
        namesi(13) = "cailiao材料|虫子果|c_give(""wormlight""," & num & ")"
        namesi(14) = "cailiao材料|食人花种子|c_give(""lureplantbulb""," & num & ")"
        namesi(15) = "cailiao材料|燧石|c_give(""flint""," & num & ")"
        namesi(16) = "cailiao材料|硝石|c_give(""nitre""," & num & ")"
        ' A search matches any substring of an entry, not only the start of a name. Typing 宝石
        ' lists the six coloured gem rows here plus the 宝石看台 row among the buildings. That gives
        ' seven rows, in table order.
        namesi(17) = "cailiao材料|红宝石|c_give(""redgem""," & num & ")"
        namesi(18) = "cailiao材料|蓝宝石|c_give(""bluegem""," & num & ")"
        namesi(19) = "cailiao材料|紫宝石|c_give(""purplegem""," & num & ")"
        namesi(20) = "cailiao材料|绿宝石|c_give(""greengem""," & num & ")"
        namesi(21) = "cailiao材料|橙宝石|c_give(""orangegem""," & num & ")"
        namesi(22) = "cailiao材料|黄宝石|c_give(""yellowgem""," & num & ")"
        namesi(23) = "cailiao材料|岩石|c_give(""rocks""," & num & ")"
        namesi(24) = "cailiao材料|黄金|c_give(""goldnugget""," & num & ")"
        namesi(25) = "cailiao材料|铥矿石|c_give(""thulecite""," & num & ")"
        namesi(26) = "cailiao材料|铥矿碎片|c_give(""thulecite_pieces""," & num & ")"
        namesi(27) = "cailiao材料|绳子|c_give(""rope""," & num & ")"
        namesi(28) = "cailiao材料|木板|c_give(""boards""," & num & ")"
        namesi(29) = "cailiao材料|石砖|c_give(""cutstone""," & num & ")"
        namesi(30) = "cailiao材料|纸|c_give(""papyrus""," & num & ")"
        namesi(31) = "cailiao材料|犬牙|c_give(""houndstooth""," & num & ")"
        namesi(32) = "cailiao材料|猪皮|c_give(""pigskin""," & num & ")"
        namesi(33) = "cailiao材料|兔人尾巴|c_give(""manrabbit_tail""," & num & ")"
        namesi(34) = "cailiao材料|蜘蛛丝|c_give(""silk""," & num & ")"
        namesi(35) = "cailiao材料|蜘蛛腺体|c_give(""spidergland""," & num & ")"
        namesi(36) = "cailiao材料|蜘蛛卵|c_give(""spidereggsack""," & num & ")"
        namesi(37) = "cailiao材料|胡子|c_give(""beardhair""," & num & ")"
        namesi(38) = "cailiao材料|牛毛|c_give(""beefalowool""," & num & ")"
        namesi(39) = "cailiao材料|蜂巢|c_give(""honeycomb""," & num & ")"
        namesi(40) = "cailiao材料|蜂刺|c_give(""stinger""," & num & ")"
        namesi(41) = "cailiao材料|海象牙|c_give(""walrus_tusk""," & num & ")"
        namesi(42) = "cailiao材料|乌鸦羽毛|c_give(""feather_crow""," & num & ")"
        namesi(43) = "cailiao材料|红雀羽毛|c_give(""feather_robin""," & num & ")"
        namesi(44) = "cailiao材料|雪雀羽毛|c_give(""feather_robin_winter""," & num & ")"
        namesi(45) = "cailiao材料|牛角|c_give(""horn""," & num & ")"
        namesi(46) = "cailiao材料|触手皮|c_give(""tentaclespots""," & num & ")"
        namesi(47) = "cailiao材料|夏象鼻|c_give(""trunk_summer""," & num & ")"
        namesi(48) = "cailiao材料|冬象鼻|c_give(""trunk_winter""," & num & ")"
        namesi(49) = "cailiao材料|蜗牛龟粘液|c_give(""slurtleslime""," & num & ")"
        namesi(50) = "cailiao材料|蜗牛龟壳片|c_give(""slurtle_shellpieces""," & num & ")"
        namesi(51) = "cailiao材料|蝴蝶翅膀|c_give(""butterflywings""," & num & ")"
        namesi(52) = "cailiao材料|蚊子血囊|c_give(""mosquitosack""," & num & ")"
        namesi(53) = "cailiao材料|啜食者皮|c_give(""slurper_pelt""," & num & ")"
        namesi(54) = "cailiao材料|远古守护者角|c_give(""minotaurhorn""," & num & ")"
        namesi(55) = "cailiao材料|巨鹿眼球|c_give(""deerclops_eyeball""," & num & ")"
        namesi(56) = "cailiao材料|闪电羊角|c_give(""lightninggoathorn""," & num & ")"
        ' Typing 格罗门 lists five rows: the wing, flower and fuel here, the statue in the building
        ' group, and the creature in the animal group. They appear in that order because the scan
        ' follows slot order.
        namesi(57) = "cailiao材料|格罗门翅膀|c_give(""glommerwings""," & num & ")"
        namesi(58) = "cailiao材料|格罗门花|c_give(""glommerflower""," & num & ")"
        namesi(59) = "cailiao材料|格罗门燃料|c_give(""glommerfuel""," & num & ")"
        namesi(60) = "cailiao材料|活木头|c_give(""livinglog""," & num & ")"
        namesi(61) = "cailiao材料|噩梦燃料|c_give(""nightmarefuel""," & num & ")"
        namesi(62) = "cailiao材料|齿轮|c_give(""gears""," & num & ")"
        namesi(63) = "cailiao材料|晶体管|c_give(""transistor""," & num & ")"
        namesi(64) = "cailiao材料|大理石|c_give(""marble""," & num & ")"
        namesi(65) = "cailiao材料|硬骨头|c_give(""boneshard""," & num & ")"
        ' The id in the command can differ a lot from the Chinese name. Only the grid's second
        ' column, copied as it is, tells the user which id a row uses.
        namesi(66) = "cailiao材料|冰|c_give(""ice""," & num & ")"
        namesi(67) = "cailiao材料|便便|c_give(""poop""," & num & ")"
        namesi(68) = "cailiao材料|鸟粪|c_give(""guano""," & num & ")"
        namesi(69) = "cailiao材料|蜻蜓鳞片|c_give(""dragon_scales""," & num & ")"
        namesi(70) = "cailiao材料|鹿鸭羽毛|c_give(""goose_feather""," & num & ")"
        namesi(71) = "cailiao材料|浣熊尾巴|c_give(""coontail""," & num & ")"
        namesi(72) = "cailiao材料|熊皮|c_give(""bearger_fur""," & num & ")"
        '穿戴
        namesi(73) = "chuandai穿戴|草帽|c_give(""strawhat""," & num & ")"
        namesi(74) = "chuandai穿戴|花环|c_give(""flowerhat""," & num & ")"
        namesi(75) = "chuandai穿戴|牛毛帽|c_give(""beefalohat""," & num & ")"
        namesi(76) = "chuandai穿戴|羽毛帽|c_give(""featherhat""," & num & ")"
        namesi(77) = "chuandai穿戴|猪皮帽|c_give(""footballhat""," & num & ")"
        namesi(78) = "chuandai穿戴|高礼帽|c_give(""tophat""," & num & ")"
        namesi(79) = "chuandai穿戴|兔耳罩|c_give(""earmuffshat""," & num & ")"
        namesi(80) = "chuandai穿戴|冬帽|c_give(""winterhat""," & num & ")"
        namesi(81) = "chuandai穿戴|矿工帽|c_give(""minerhat""," & num & ")"
        namesi(82) = "chuandai穿戴|蜘蛛帽|c_give(""spiderhat""," & num & ")"
        namesi(83) = "chuandai穿戴|蜂帽|c_give(""beehat""," & num & ")"
        namesi(84) = "chuandai穿戴|海象帽|c_give(""walrushat""," & num & ")"
        namesi(85) = "chuandai穿戴|蜗牛帽子|c_give(""slurtlehat""," & num & ")"
        namesi(86) = "chuandai穿戴|丛林帽|c_give(""bushhat""," & num & ")"
        namesi(87) = "chuandai穿戴|远古王冠|c_give(""ruinshat""," & num & ")"
        namesi(88) = "chuandai穿戴|防雨帽|c_give(""rainhat""," & num & ")"
        namesi(89) = "chuandai穿戴|冰帽|c_give(""icehat""," & num & ")"
        namesi(90) = "chuandai穿戴|西瓜帽|c_give(""watermelonhat""," & num & ")"
        namesi(91) = "chuandai穿戴|浣熊帽|c_give(""catcoonhat""," & num & ")"
        namesi(92) = "chuandai穿戴|瓦丝格雷斯帽|c_give(""wathgrithrhat""," & num & ")"
        ' Typing armor lists every row whose id contains it. That gives eight rows, all in this
        ' group: the wood, grass, marble, sanity, shell, ruins, slurper and dragonfly entries.
        namesi(93) = "chuandai穿戴|木盔甲|c_give(""armorwood""," & num & ")"
        namesi(94) = "chuandai穿戴|草盔甲|c_give(""armorgrass""," & num & ")"
        namesi(95) = "chuandai穿戴|大理石盔甲|c_give(""armormarble""," & num & ")"
        namesi(96) = "chuandai穿戴|夜魔盔甲|c_give(""armor_sanity""," & num & ")"
        namesi(97) = "chuandai穿戴|蜗牛龟盔甲|c_give(""armorsnurtleshell""," & num & ")"
        namesi(98) = "chuandai穿戴|远古盔甲|c_give(""armorruins""," & num & ")"
        namesi(99) = "chuandai穿戴|小巧背心|c_give(""sweatervest""," & num & ")"
        namesi(100) = "chuandai穿戴|夏日背心|c_give(""trunkvest_summer""," & num & ")"
        namesi(101) = "chuandai穿戴|寒冬背心|c_give(""trunkvest_winter""," & num & ")"
        ' This has the same Chinese name as the entry above but a different id. Both show as
        ' separate rows, and only the copied command tells them apart.
        namesi(102) = "chuandai穿戴|饥饿腰带|c_give(""armorslurper""," & num & ")"
        namesi(103) = "chuandai穿戴|雨衣|c_give(""raincoat""," & num & ")"
        namesi(104) = "chuandai穿戴|韦伯头骨|c_give(""webberskull""," & num & ")"
        namesi(105) = "chuandai穿戴|鼹鼠帽|c_give(""molehat""," & num & ")"
        namesi(106) = "chuandai穿戴|蜻蜓盔甲|c_give(""armordragonfly""," & num & ")"
        namesi(107) = "chuandai穿戴|熊背心|c_give(""beargervest""," & num & ")"
        namesi(108) = "chuandai穿戴|眼睛帽|c_give(""eyebrellahat""," & num & ")"
        namesi(109) = "chuandai穿戴|反射背心|c_give(""reflectivevest""," & num & ")"
        namesi(110) = "chuandai穿戴|夏威夷衬衫|c_give(""hawaiianshirt""," & num & ")"
        '建筑
        namesi(111) = "jianzhu建筑|暗夜照明灯|c_give(""nightlight""," & num & ")"
        ' This is the building row that also turns up when the user searches for 宝石, because its
        ' name contains those two characters.
        namesi(112) = "jianzhu建筑|宝石看台|c_give(""gemsocket""," & num & ")"
        ' Typing 虫洞 or wormhole lists this row and the plain wormhole row a few slots below. The
        ' result is two rows with different ids.
        namesi(113) = "jianzhu建筑|被限制的虫洞|c_give(""wormhole_limited_1""," & num & ")"
        ' This has the same Chinese name as the entry above but a different id, so a search lists
        ' two 地毯地板 rows.
        namesi(114) = "jianzhu建筑|避雷针|c_give(""lightning_rod""," & num & ")"
        namesi(115) = "jianzhu建筑|蝙蝠洞|c_give(""batcave""," & num & ")"
        namesi(116) = "jianzhu建筑|冰包|c_give(""icepack""," & num & ")"
        namesi(117) = "jianzhu建筑|冰石|c_give(""rock_ice""," & num & ")"
        namesi(118) = "jianzhu建筑|冰箱|c_give(""icebox""," & num & ")"
        namesi(119) = "jianzhu建筑|草墙|c_give(""wall_hay_item""," & num & ")"
        namesi(120) = "jianzhu建筑|池塘|c_give(""pond""," & num & ")"
        namesi(121) = "jianzhu建筑|虫洞|c_give(""wormhole""," & num & ")"
        namesi(122) = "jianzhu建筑|传送核心|c_give(""telebase""," & num & ")"
        ' This name and the one on the next line are identical, and only the ids differ. The grid
        ' therefore shows two 传送机零件底座 rows that look the same until their command is read.
        namesi(123) = "jianzhu建筑|传送机零件底座|c_give(""teleportato_base""," & num & ")"
        namesi(124) = "jianzhu建筑|传送机零件底座|c_give(""teleportato_checkmate""," & num & ")"
        namesi(125) = "jianzhu建筑|大高洞穴石头|c_give(""stalagmite_tall_full""," & num & ")"
        namesi(126) = "jianzhu建筑|大华丽的箱子|c_give(""minotaurchest""," & num & ")"
        namesi(127) = "jianzhu建筑|大理石树|c_give(""marbletree""," & num & ")"
        namesi(128) = "jianzhu建筑|大理石柱子|c_give(""marblepillar""," & num & ")"
        namesi(129) = "jianzhu建筑|大圆洞穴石头|c_give(""stalagmite_full""," & num & ")"
        ' Digits in names and ids are matched like any other text. Typing 2 lists this rock2 row,
        ' researchlab2, chessjunk2, the berry bush 2 rows and every other entry containing that
        ' digit.
        namesi(130) = "jianzhu建筑|带黄金的岩石|c_give(""rock2""," & num & ")"
        namesi(131) = "jianzhu建筑|带硝石的岩石|c_give(""rock1""," & num & ")"
        namesi(132) = "jianzhu建筑|地上的草墙|c_give(""wall_hay""," & num & ")"
        namesi(133) = "jianzhu建筑|地上的铥墙|c_give(""wall_ruins""," & num & ")"
        namesi(134) = "jianzhu建筑|地上的木墙|c_give(""wall_wood""," & num & ")"
        namesi(135) = "jianzhu建筑|地上的石墙|c_give(""wall_stone""," & num & ")"
        ' This id uses the GROUND. form rather than a quoted prefab name. Typing GROUND. lists the
        ' sixteen rows written this way, all in this group, from this carpet row through to the
        ' marsh turf.
        namesi(136) = "jianzhu建筑|地毯地板|c_give(""GROUND.CARPET""," & num & ")"
        ' This is the second 地毯地板 row. It carries a turf_ id, while the row above carries the
        ' GROUND. form, so the grid shows two rows with the same name.
        namesi(137) = "jianzhu建筑|地毯地板|c_give(""turf_carpetfloor""," & num & ")"
        namesi(138) = "jianzhu建筑|铥墙|c_give(""wall_ruins_item""," & num & ")"
        namesi(139) = "jianzhu建筑|动物足迹|c_give(""animal_track""," & num & ")"
        namesi(140) = "jianzhu建筑|洞穴池塘|c_give(""pond_cave""," & num & ")"
        namesi(141) = "jianzhu建筑|洞穴出口|c_give(""cave_exit""," & num & ")"
        namesi(142) = "jianzhu建筑|洞穴石地地皮|c_give(""GROUND.UNDERROCK""," & num & ")"
        namesi(143) = "jianzhu建筑|洞穴蜘蛛洞|c_give(""spiderhole""," & num & ")"
        namesi(144) = "jianzhu建筑|废墟|c_give(""relic""," & num & ")"
        namesi(145) = "jianzhu建筑|坟墓土堆|c_give(""mound""," & num & ")"
        namesi(146) = "jianzhu建筑|蜂箱|c_give(""beebox""," & num & ")"
        namesi(147) = "jianzhu建筑|高级农田|c_give(""fast_farmplot""," & num & ")"
        namesi(148) = "jianzhu建筑|高鸟窝|c_give(""tallbirdnest""," & num & ")"
        namesi(149) = "jianzhu建筑|高玄武岩|c_give(""basalt_pillar""," & num & ")"
        namesi(150) = "jianzhu建筑|格罗门雕像|c_give(""statueglommer""," & num & ")"
        namesi(151) = "jianzhu建筑|狗骨头|c_give(""houndbone""," & num & ")"
        namesi(152) = "jianzhu建筑|固定在地上的眼睛炮塔|c_give(""eyeturret""," & num & ")"
        namesi(153) = "jianzhu建筑|锅|c_give(""cookpot""," & num & ")"
        namesi(154) = "jianzhu建筑|海象窝|c_give(""walrus_camp""," & num & ")"
        namesi(155) = "jianzhu建筑|寒冰温度计|c_give(""winterometer""," & num & ")"
        namesi(156) = "jianzhu建筑|盒状传送机零件|c_give(""teleportato_box""," & num & ")"
        namesi(157) = "jianzhu建筑|红菌类地皮|c_give(""GROUND.FUNGUSRED""," & num & ")"
        namesi(158) = "jianzhu建筑|猴子桶|c_give(""monkeybarrel""," & num & ")"
        namesi(159) = "jianzhu建筑|华丽的箱子|c_give(""pandoraschest""," & num & ")"
        namesi(160) = "jianzhu建筑|环状传送机零件|c_give(""teleportato_ring""," & num & ")"
        namesi(161) = "jianzhu建筑|浣熊洞|c_give(""catcoonden""," & num & ")"
        namesi(162) = "jianzhu建筑|火山坑|c_give(""rock_light""," & num & ")"
        namesi(163) = "jianzhu建筑|菌类地皮|c_give(""GROUND.FUNGUS""," & num & ")"
        ' Typing researchlab lists four rows in slot order. They appear as researchlab,
        ' researchlab2, researchlab4 and then researchlab3, because the 阴影操纵者 entry sits later in
        ' the table.
        namesi(164) = "jianzhu建筑|科学机器|c_give(""researchlab""," & num & ")"
        ' This has the same Chinese name as the entry above but a different id, so a search lists
        ' two 棋盘地板 rows.
        namesi(165) = "jianzhu建筑|可带走的眼睛炮塔|c_give(""eyeturret_item""," & num & ")"
        namesi(166) = "jianzhu建筑|可疑的土堆|c_give(""dirtpile""," & num & ")"
        namesi(167) = "jianzhu建筑|骷髅箱|c_give(""skullchest""," & num & ")"
        namesi(168) = "jianzhu建筑|冷火|c_give(""coldfire""," & num & ")"
        namesi(169) = "jianzhu建筑|炼金术引擎|c_give(""researchlab2""," & num & ")"
        namesi(170) = "jianzhu建筑|晾肉架|c_give(""meatrack""," & num & ")"
        namesi(171) = "jianzhu建筑|猎犬丘|c_give(""houndmound""," & num & ")"
        namesi(172) = "jianzhu建筑|灵子分解器|c_give(""researchlab4""," & num & ")"
        namesi(173) = "jianzhu建筑|路牌|c_give(""homesign""," & num & ")"
        namesi(174) = "jianzhu建筑|卵石路|c_give(""GROUND.ROAD""," & num & ")"
        namesi(175) = "jianzhu建筑|绿菌类地皮|c_give(""GROUND.FUNGUSGREEN""," & num & ")"
        namesi(176) = "jianzhu建筑|麦斯威尔雕像|c_give(""statuemaxwell""," & num & ")"
        namesi(177) = "jianzhu建筑|冒险之门|c_give(""adventure_portal""," & num & ")"
        namesi(178) = "jianzhu建筑|木地板|c_give(""turf_woodfloor""," & num & ")"
        namesi(179) = "jianzhu建筑|木墙|c_give(""wall_wood_item""," & num & ")"
        namesi(180) = "jianzhu建筑|木箱|c_give(""treasurechest""," & num & ")"
        namesi(181) = "jianzhu建筑|木质地板|c_give(""GROUND.WOODFLOOR""," & num & ")"
        namesi(182) = "jianzhu建筑|墓碑|c_give(""gravestone""," & num & ")"
        namesi(183) = "jianzhu建筑|泥泞地皮|c_give(""GROUND.MUD""," & num & ")"
        namesi(184) = "jianzhu建筑|鸟粪地皮|c_give(""GROUND.CAVE""," & num & ")"
        namesi(185) = "jianzhu建筑|鸟笼|c_give(""birdcage""," & num & ")"
        namesi(186) = "jianzhu建筑|盆栽|c_give(""pottedfern""," & num & ")"
        ' This shares the rabbithole id with the entry above under another name, so both rows copy
        ' the same command.
        namesi(187) = "jianzhu建筑|棋盘地板|c_give(""GROUND.CHECKER""," & num & ")"
        ' This is the second 棋盘地板 row. It uses a turf_ id, while the row above uses the GROUND.
        ' form.
        namesi(188) = "jianzhu建筑|棋盘地板|c_give(""turf_checkerfloor""," & num & ")"
        namesi(189) = "jianzhu建筑|蜻蜓箱子|c_give(""dragonflychest""," & num & ")"
        namesi(190) = "jianzhu建筑|球状传送机零件|c_give(""teleportato_potato""," & num & ")"
        namesi(191) = "jianzhu建筑|曲柄状传送机零件|c_give(""teleportato_crank""," & num & ")"
        namesi(192) = "jianzhu建筑|热带草原地皮|c_give(""GROUND.SAVANNA""," & num & ")"
        namesi(193) = "jianzhu建筑|人骨|c_give(""skeleton""," & num & ")"
        namesi(194) = "jianzhu建筑|肉块雕像|c_give(""resurrectionstatue""," & num & ")"
        namesi(195) = "jianzhu建筑|森林地皮|c_give(""GROUND.FOREST""," & num & ")"
        namesi(196) = "jianzhu建筑|杀人蜂窝|c_give(""wasphive""," & num & ")"
        namesi(197) = "jianzhu建筑|石墙|c_give(""wall_stone_item""," & num & ")"
        namesi(198) = "jianzhu建筑|石头冷火|c_give(""coldfirepit""," & num & ")"
        namesi(199) = "jianzhu建筑|石头营火|c_give(""firepit""," & num & ")"
        namesi(200) = "jianzhu建筑|竖琴雕像|c_give(""statueharp""," & num & ")"
        namesi(201) = "jianzhu建筑|损坏的雕像|c_give(""bishop_nightmare""," & num & ")"
        ' The three damaged-machine rows differ only by their trailing digit, in both the name and
        ' the id. Typing 损坏的机械 lists all three.
        namesi(202) = "jianzhu建筑|损坏的机械1|c_give(""chessjunk1""," & num & ")"
        namesi(203) = "jianzhu建筑|损坏的机械2|c_give(""chessjunk2""," & num & ")"
        namesi(204) = "jianzhu建筑|损坏的机械3|c_give(""chessjunk3""," & num & ")"
        namesi(205) = "jianzhu建筑|损坏的骑士|c_give(""knight_nightmare""," & num & ")"
        namesi(206) = "jianzhu建筑|损坏的远古祭坛|c_give(""ancient_altar_broken""," & num & ")"
        namesi(207) = "jianzhu建筑|损坏的战车|c_give(""rook_nightmare""," & num & ")"
        namesi(208) = "jianzhu建筑|损毁的废墟|c_give(""ruins_rubble""," & num & ")"
        namesi(209) = "jianzhu建筑|兔房|c_give(""rabbithole""," & num & ")"
        ' This name differs from the line above, but the command is identical. Both rows copy the
        ' same rabbithole command with the quantity filled in.
        namesi(210) = "jianzhu建筑|兔子洞|c_give(""rabbithole""," & num & ")"
        namesi(211) = "jianzhu建筑|蜗牛窝|c_give(""slurtlehole""," & num & ")"
        namesi(212) = "jianzhu建筑|污垢地皮|c_give(""GROUND.DIRT""," & num & ")"
        namesi(213) = "jianzhu建筑|午睡小屋|c_give(""siestahut""," & num & ")"
        namesi(214) = "jianzhu建筑|箱子陷阱|c_give(""treasurechest_trap""," & num & ")"
        namesi(215) = "jianzhu建筑|小高洞穴石头|c_give(""stalagmite_tall_low""," & num & ")"
        namesi(216) = "jianzhu建筑|小星星|c_give(""stafflight""," & num & ")"
        namesi(217) = "jianzhu建筑|小圆洞穴石头|c_give(""stalagmite_low""," & num & ")"
        namesi(218) = "jianzhu建筑|玄武岩|c_give(""basalt""," & num & ")"
        namesi(219) = "jianzhu建筑|岩石地皮|c_give(""GROUND.ROCKY""," & num & ")"
        namesi(220) = "jianzhu建筑|鼹鼠丘|c_give(""molehill""," & num & ")"
        namesi(221) = "jianzhu建筑|野生蜂窝|c_give(""beehive""," & num & ")"
        namesi(222) = "jianzhu建筑|一般农田|c_give(""slow_farmplot""," & num & ")"
        namesi(223) = "jianzhu建筑|阴影操纵者|c_give(""researchlab3""," & num & ")"
        namesi(224) = "jianzhu建筑|营火|c_give(""campfire""," & num & ")"
        namesi(225) = "jianzhu建筑|影灯|c_give(""nightmarelight""," & num & ")"
        namesi(226) = "jianzhu建筑|鱼人房|c_give(""mermhouse""," & num & ")"
        namesi(227) = "jianzhu建筑|鱼头棍|c_give(""mermhead""," & num & ")"
        namesi(228) = "jianzhu建筑|雨量计|c_give(""rainometer""," & num & ")"
        namesi(229) = "jianzhu建筑|远古法师雕像|c_give(""ruins_statue_mage""," & num & ")"
        namesi(230) = "jianzhu建筑|远古花瓶|c_give(""ruins_vase""," & num & ")"
        namesi(231) = "jianzhu建筑|远古祭坛|c_give(""ancient_altar""," & num & ")"
        namesi(232) = "jianzhu建筑|远古头像|c_give(""ruins_statue_head""," & num & ")"
        namesi(233) = "jianzhu建筑|远古椅子|c_give(""ruins_chair""," & num & ")"
        namesi(234) = "jianzhu建筑|远古桌子|c_give(""ruins_table""," & num & ")"
        namesi(235) = "jianzhu建筑|粘滑地皮|c_give(""GROUND.SINKHOLE""," & num & ")"
        namesi(236) = "jianzhu建筑|长草地皮|c_give(""GROUND.GRASS""," & num & ")"
        namesi(237) = "jianzhu建筑|帐篷|c_give(""tent""," & num & ")"
        namesi(238) = "jianzhu建筑|沼泽地皮|c_give(""GROUND.MARSH""," & num & ")"
        namesi(239) = "jianzhu建筑|只有石头的岩石|c_give(""rock_flintless""," & num & ")"
        namesi(240) = "jianzhu建筑|蜘蛛巢穴|c_give(""spiderden""," & num & ")"
        namesi(241) = "jianzhu建筑|中高洞穴石头|c_give(""stalagmite_tall_med""," & num & ")"
        namesi(242) = "jianzhu建筑|中圆洞穴石头|c_give(""stalagmite_med""," & num & ")"
        namesi(243) = "jianzhu建筑|重生石|c_give(""resurrectionstone""," & num & ")"
        namesi(244) = "jianzhu建筑|猪房|c_give(""pighouse""," & num & ")"
        namesi(245) = "jianzhu建筑|猪火炬|c_give(""pigtorch""," & num & ")"
        namesi(246) = "jianzhu建筑|猪头棍|c_give(""pighead""," & num & ")"
        namesi(247) = "jianzhu建筑|猪王矮柱石|c_give(""insanityrock""," & num & ")"
        namesi(248) = "jianzhu建筑|猪王高柱石|c_give(""sanityrock""," & num & ")"
        '工具武器
        namesi(249) = "gongjuwuqi工具武器|斧子|c_give(""axe""," & num & ")"
        namesi(250) = "gongjuwuqi工具武器|黄金斧头|c_give(""goldenaxe""," & num & ")"
        namesi(251) = "gongjuwuqi工具武器|露西斧子|c_give(""lucy""," & num & ")"
        namesi(252) = "gongjuwuqi工具武器|锤子|c_give(""hammer""," & num & ")"
        namesi(253) = "gongjuwuqi工具武器|镐|c_give(""pickaxe""," & num & ")"
        namesi(254) = "gongjuwuqi工具武器|黄金镐|c_give(""goldenpickaxe""," & num & ")"
        namesi(255) = "gongjuwuqi工具武器|铲子|c_give(""shovel""," & num & ")"
        namesi(256) = "gongjuwuqi工具武器|黄金铲子|c_give(""goldenshovel""," & num & ")"
        namesi(257) = "gongjuwuqi工具武器|草叉|c_give(""pitchfork""," & num & ")"
        namesi(258) = "gongjuwuqi工具武器|剃刀|c_give(""razor""," & num & ")"
        namesi(259) = "gongjuwuqi工具武器|捕虫网|c_give(""bugnet""," & num & ")"
        namesi(260) = "gongjuwuqi工具武器|鱼竿|c_give(""fishingrod""," & num & ")"
        namesi(261) = "gongjuwuqi工具武器|多功能工具|c_give(""multitool_axe_pickaxe""," & num & ")"
        namesi(262) = "gongjuwuqi工具武器|行走手杖|c_give(""cane""," & num & ")"
        ' Typing trap lists five rows. The treasure chest trap in the building group comes first,
        ' then this row and the three trap entries after it.
        namesi(263) = "gongjuwuqi工具武器|陷阱|c_give(""trap""," & num & ")"
        namesi(264) = "gongjuwuqi工具武器|鸟陷阱|c_give(""birdtrap""," & num & ")"
        namesi(265) = "gongjuwuqi工具武器|牙齿陷阱|c_give(""trap_teeth""," & num & ")"
        namesi(266) = "gongjuwuqi工具武器|麦斯威尔的牙齿陷阱|c_give(""trap_teeth_maxwell""," & num & ")"
        namesi(267) = "gongjuwuqi工具武器|背包|c_give(""backpack""," & num & ")"
        namesi(268) = "gongjuwuqi工具武器|猪皮包|c_give(""piggyback""," & num & ")"
        namesi(269) = "gongjuwuqi工具武器|坎普斯背包|c_give(""krampus_sack""," & num & ")"
        namesi(270) = "gongjuwuqi工具武器|雨伞|c_give(""umbrella""," & num & ")"
        namesi(271) = "gongjuwuqi工具武器|草伞|c_give(""grass_umbrella""," & num & ")"
        namesi(272) = "gongjuwuqi工具武器|保温石|c_give(""heatrock""," & num & ")"
        namesi(273) = "gongjuwuqi工具武器|草席卷|c_give(""bedroll_straw""," & num & ")"
        namesi(274) = "gongjuwuqi工具武器|毛皮铺盖|c_give(""bedroll_furry""," & num & ")"
        namesi(275) = "gongjuwuqi工具武器|火炬|c_give(""torch""," & num & ")"
        namesi(276) = "gongjuwuqi工具武器|提灯|c_give(""lantern""," & num & ")"
        namesi(277) = "gongjuwuqi工具武器|南瓜灯|c_give(""pumpkin_lantern""," & num & ")"
        namesi(278) = "gongjuwuqi工具武器|指南针|c_give(""compass""," & num & ")"
        namesi(279) = "gongjuwuqi工具武器|化肥|c_give(""fertilizer""," & num & ")"
        namesi(280) = "gongjuwuqi工具武器|灭火器|c_give(""firesuppressor""," & num & ")"
        namesi(281) = "gongjuwuqi工具武器|缝纫工具包|c_give(""sewing_kit""," & num & ")"
        namesi(282) = "gongjuwuqi工具武器|矛|c_give(""spear""," & num & ")"
        namesi(283) = "gongjuwuqi工具武器|回旋镖|c_give(""boomerang""," & num & ")"
        namesi(284) = "gongjuwuqi工具武器|狼牙棒|c_give(""tentaclespike""," & num & ")"
        namesi(285) = "gongjuwuqi工具武器|吹箭|c_give(""blowdart_pipe""," & num & ")"
        namesi(286) = "gongjuwuqi工具武器|麻醉吹箭|c_give(""blowdart_sleep""," & num & ")"
        namesi(287) = "gongjuwuqi工具武器|燃烧吹箭|c_give(""blowdart_fire""," & num & ")"
        namesi(288) = "gongjuwuqi工具武器|火腿短棍|c_give(""hambat""," & num & ")"
        namesi(289) = "gongjuwuqi工具武器|暗影剑|c_give(""nightsword""," & num & ")"
        namesi(290) = "gongjuwuqi工具武器|蝙蝠棒|c_give(""batbat""," & num & ")"
        namesi(291) = "gongjuwuqi工具武器|远古短棒|c_give(""ruins_bat""," & num & ")"
        namesi(292) = "gongjuwuqi工具武器|瓦丝格雷斯矛|c_give(""spear_wathgrithr""," & num & ")"
        namesi(293) = "gongjuwuqi工具武器|排箫|c_give(""panflute""," & num & ")"
        namesi(294) = "gongjuwuqi工具武器|独奏乐器|c_give(""onemanband""," & num & ")"
        namesi(295) = "gongjuwuqi工具武器|火药|c_give(""gunpowder""," & num & ")"
        namesi(296) = "gongjuwuqi工具武器|蜜蜂地雷|c_give(""beemine""," & num & ")"
        namesi(297) = "gongjuwuqi工具武器|铃|c_give(""bell""," & num & ")"
        ' Typing 护身符 lists the six amulet rows here, from the red one to the green one, in this
        ' order.
        namesi(298) = "gongjuwuqi工具武器|红色护身符|c_give(""amulet""," & num & ")"
        namesi(299) = "gongjuwuqi工具武器|蓝色护身符|c_give(""blueamulet""," & num & ")"
        namesi(300) = "gongjuwuqi工具武器|紫色护身符|c_give(""purpleamulet""," & num & ")"
        namesi(301) = "gongjuwuqi工具武器|黄色护身符|c_give(""yellowamulet""," & num & ")"
        namesi(302) = "gongjuwuqi工具武器|橙色护身符|c_give(""orangeamulet""," & num & ")"
        namesi(303) = "gongjuwuqi工具武器|绿色护身符|c_give(""greenamulet""," & num & ")"
        namesi(304) = "gongjuwuqi工具武器|铥矿奖章|c_give(""nightmare_timepiece""," & num & ")"
        ' Typing staff lists eight rows. The stafflight building row comes first, then the six
        ' staves starting here, and last the tornado staff near the end of the group.
        namesi(305) = "gongjuwuqi工具武器|冰魔杖|c_give(""icestaff""," & num & ")"
        namesi(306) = "gongjuwuqi工具武器|火魔杖|c_give(""firestaff""," & num & ")"
        namesi(307) = "gongjuwuqi工具武器|传送魔杖|c_give(""telestaff""," & num & ")"
        namesi(308) = "gongjuwuqi工具武器|橙色魔杖|c_give(""orangestaff""," & num & ")"
        namesi(309) = "gongjuwuqi工具武器|绿色魔杖|c_give(""greenstaff""," & num & ")"
        namesi(310) = "gongjuwuqi工具武器|黄色魔杖|c_give(""yellowstaff""," & num & ")"
        namesi(311) = "gongjuwuqi工具武器|探矿杖|c_give(""diviningrod""," & num & ")"
        ' Typing book_ lists the five book rows starting here. The journal on the line after them
        ' has a different id and does not match that text.
        namesi(312) = "gongjuwuqi工具武器|召唤鸟的书|c_give(""book_birds""," & num & ")"
        namesi(313) = "gongjuwuqi工具武器|召唤触手的书|c_give(""book_tentacles""," & num & ")"
        namesi(314) = "gongjuwuqi工具武器|催生植物的书|c_give(""book_gardening""," & num & ")"
        namesi(315) = "gongjuwuqi工具武器|催眠的书|c_give(""book_sleep""," & num & ")"
        namesi(316) = "gongjuwuqi工具武器|召唤闪电的书|c_give(""book_brimstone""," & num & ")"
        namesi(317) = "gongjuwuqi工具武器|麦斯威尔的日志|c_give(""waxwelljournal""," & num & ")"
        namesi(318) = "gongjuwuqi工具武器|阿比盖尔之花|c_give(""abigail_flower""," & num & ")"
        namesi(319) = "gongjuwuqi工具武器|空气球|c_give(""balloons_empty""," & num & ")"
        namesi(320) = "gongjuwuqi工具武器|气球|c_give(""balloon""," & num & ")"
        namesi(321) = "gongjuwuqi工具武器|薇洛的打火机|c_give(""lighter""," & num & ")"
        namesi(322) = "gongjuwuqi工具武器|切斯特骨眼|c_give(""chester_eyebone""," & num & ")"
        namesi(323) = "gongjuwuqi工具武器|羽毛扇|c_give(""featherfan""," & num & ")"
        namesi(324) = "gongjuwuqi工具武器|龙卷风魔杖|c_give(""staff_tornado""," & num & ")"
        namesi(325) = "gongjuwuqi工具武器|夜棍|c_give(""nightstick""," & num & ")"
        '食物
        namesi(326) = "shiwu食物|胡萝卜|c_give(""carrot""," & num & ")"
        namesi(327) = "shiwu食物|熟胡萝卜|c_give(""carrot_cooked""," & num & ")"
        namesi(328) = "shiwu食物|浆果|c_give(""berries""," & num & ")"
        namesi(329) = "shiwu食物|熟浆果|c_give(""berries_cooked""," & num & ")"
        namesi(330) = "shiwu食物|南瓜|c_give(""pumpkin""," & num & ")"
        namesi(331) = "shiwu食物|熟南瓜|c_give(""pumpkin_cooked""," & num & ")"
        namesi(332) = "shiwu食物|火龙果|c_give(""dragonfruit""," & num & ")"
        namesi(333) = "shiwu食物|熟火龙果|c_give(""dragonfruit_cooked""," & num & ")"
        namesi(334) = "shiwu食物|石榴|c_give(""pomegranate""," & num & ")"
        namesi(335) = "shiwu食物|熟石榴|c_give(""pomegranate_cooked""," & num & ")"
        namesi(336) = "shiwu食物|玉米|c_give(""corn""," & num & ")"
        namesi(337) = "shiwu食物|熟玉米|c_give(""corn_cooked""," & num & ")"
        namesi(338) = "shiwu食物|榴莲|c_give(""durian""," & num & ")"
        namesi(339) = "shiwu食物|熟榴莲|c_give(""durian_cooked""," & num & ")"
        namesi(340) = "shiwu食物|茄子|c_give(""eggplant""," & num & ")"
        namesi(341) = "shiwu食物|熟茄子|c_give(""eggplant_cooked""," & num & ")"
        namesi(342) = "shiwu食物|洞穴香蕉|c_give(""cave_banana""," & num & ")"
        namesi(343) = "shiwu食物|熟洞穴香蕉|c_give(""cave_banana_cooked""," & num & ")"
        namesi(344) = "shiwu食物|橡果|c_give(""acorn""," & num & ")"
        namesi(345) = "shiwu食物|熟橡果|c_give(""acorn_cooked""," & num & ")"
        namesi(346) = "shiwu食物|仙人掌肉|c_give(""cactus_meat""," & num & ")"
        namesi(347) = "shiwu食物|西瓜|c_give(""watermelon""," & num & ")"
        namesi(348) = "shiwu食物|采摘的红蘑菇|c_give(""red_cap""," & num & ")"
        namesi(349) = "shiwu食物|煮熟的红蘑菇|c_give(""red_cap_cooked""," & num & ")"
        namesi(350) = "shiwu食物|采摘的绿蘑菇|c_give(""green_cap""," & num & ")"
        namesi(351) = "shiwu食物|煮熟的绿蘑菇|c_give(""green_cap_cooked""," & num & ")"
        ' The cooked blue cap comes before the raw one here, unlike the red and green pairs.
        ' Typing 蓝蘑菇 therefore lists this cooked row, then the raw row, then the mushroom in the
        ' plant group.
        namesi(352) = "shiwu食物|煮熟的蓝蘑菇|c_give(""blue_cap_cooked""," & num & ")"
        namesi(353) = "shiwu食物|采摘的蓝蘑菇|c_give(""blue_cap""," & num & ")"
        ' Typing 种子 lists ten rows: the lureplant bulb in the materials group, this row, the
        ' cooked seeds row, and the seven crop seed rows that follow.
        namesi(354) = "shiwu食物|种子|c_give(""seeds""," & num & ")"
        namesi(355) = "shiwu食物|熟种子|c_give(""seeds_cooked""," & num & ")"
        namesi(356) = "shiwu食物|胡萝卜种子|c_give(""carrot_seeds""," & num & ")"
        namesi(357) = "shiwu食物|南瓜种子|c_give(""pumpkin_seeds""," & num & ")"
        namesi(358) = "shiwu食物|火龙果种子|c_give(""dragonfruit_seeds""," & num & ")"
        namesi(359) = "shiwu食物|石榴种子|c_give(""pomegranate_seeds""," & num & ")"
        namesi(360) = "shiwu食物|玉米种子|c_give(""corn_seeds""," & num & ")"
        namesi(361) = "shiwu食物|榴莲种子|c_give(""durian_seeds""," & num & ")"
        namesi(362) = "shiwu食物|茄子种子|c_give(""eggplant_seeds""," & num & ")"
        namesi(363) = "shiwu食物|小肉|c_give(""smallmeat""," & num & ")"
        namesi(364) = "shiwu食物|小熟肉|c_give(""cookedsmallmeat""," & num & ")"
        namesi(365) = "shiwu食物|小干肉|c_give(""smallmeat_dried""," & num & ")"
        namesi(366) = "shiwu食物|大肉|c_give(""meat""," & num & ")"
        namesi(367) = "shiwu食物|大熟肉|c_give(""cookedmeat""," & num & ")"
        namesi(368) = "shiwu食物|大干肉|c_give(""meat_dried""," & num & ")"
        namesi(369) = "shiwu食物|鸡腿|c_give(""drumstick""," & num & ")"
        namesi(370) = "shiwu食物|熟鸡腿|c_give(""drumstick_cooked""," & num & ")"
        namesi(371) = "shiwu食物|疯肉|c_give(""monstermeat""," & num & ")"
        namesi(372) = "shiwu食物|熟疯肉|c_give(""cookedmonstermeat""," & num & ")"
        namesi(373) = "shiwu食物|干疯肉|c_give(""monstermeat_dried""," & num & ")"
        namesi(374) = "shiwu食物|食人花肉|c_give(""plantmeat""," & num & ")"
        namesi(375) = "shiwu食物|熟食人花肉|c_give(""plantmeat_cooked""," & num & ")"
        namesi(376) = "shiwu食物|鸡蛋|c_give(""bird_egg""," & num & ")"
        namesi(377) = "shiwu食物|煮熟的鸡蛋|c_give(""bird_egg_cooked""," & num & ")"
        namesi(378) = "shiwu食物|烂鸡蛋|c_give(""rottenegg""," & num & ")"
        namesi(379) = "shiwu食物|高鸟蛋|c_give(""tallbirdegg""," & num & ")"
        namesi(380) = "shiwu食物|熟高鸟蛋|c_give(""tallbirdegg_cooked""," & num & ")"
        namesi(381) = "shiwu食物|孵化的高鸟蛋|c_give(""tallbirdegg_cracked""," & num & ")"
        namesi(382) = "shiwu食物|鱼|c_give(""fish""," & num & ")"
        namesi(383) = "shiwu食物|熟鱼|c_give(""fish_cooked""," & num & ")"
        namesi(384) = "shiwu食物|鳗鱼|c_give(""eel""," & num & ")"
        namesi(385) = "shiwu食物|熟鳗鱼|c_give(""eel_cooked""," & num & ")"
        namesi(386) = "shiwu食物|蛙腿|c_give(""froglegs""," & num & ")"
        namesi(387) = "shiwu食物|熟蛙腿|c_give(""froglegs_cooked""," & num & ")"
        namesi(388) = "shiwu食物|蝙蝠翅膀|c_give(""batwing""," & num & ")"
        namesi(389) = "shiwu食物|熟蝙蝠翅膀|c_give(""batwing_cooked""," & num & ")"
        ' Typing trunk lists five rows, because every id containing it matches: the summer and
        ' winter trunks, the two trunk vests and this cooked trunk.
        namesi(390) = "shiwu食物|熟象鼻|c_give(""trunk_cooked""," & num & ")"
        namesi(391) = "shiwu食物|曼德拉草|c_give(""mandrake""," & num & ")"
        ' This name writes 特 where the raw entry and the soup write 德. Typing 曼德拉草 lists those two
        ' rows but not this one. Typing mandrake lists all three, through their ids.
        namesi(392) = "shiwu食物|熟曼特拉草|c_give(""cookedmandrake""," & num & ")"
        namesi(393) = "shiwu食物|蜂蜜|c_give(""honey""," & num & ")"
        namesi(394) = "shiwu食物|黄油|c_give(""butter""," & num & ")"
        namesi(395) = "shiwu食物|奶油松饼|c_give(""butterflymuffin""," & num & ")"
        namesi(396) = "shiwu食物|青蛙圆面包三明治|c_give(""frogglebunwich""," & num & ")"
        namesi(397) = "shiwu食物|蜜汁火腿|c_give(""honeyham""," & num & ")"
        namesi(398) = "shiwu食物|龙馅饼|c_give(""dragonpie""," & num & ")"
        namesi(399) = "shiwu食物|太妃糖|c_give(""taffy""," & num & ")"
        namesi(400) = "shiwu食物|南瓜饼|c_give(""pumpkincookie""," & num & ")"
        namesi(401) = "shiwu食物|肉串|c_give(""kabobs""," & num & ")"
        namesi(402) = "shiwu食物|芝士蛋糕|c_give(""powcake""," & num & ")"
        namesi(403) = "shiwu食物|曼德拉草汤|c_give(""mandrakesoup""," & num & ")"
        namesi(404) = "shiwu食物|鸡蛋火腿|c_give(""baconeggs""," & num & ")"
        namesi(405) = "shiwu食物|肉汤|c_give(""bonestew""," & num & ")"
        namesi(406) = "shiwu食物|半圆小酥饼|c_give(""perogies""," & num & ")"
        namesi(407) = "shiwu食物|湿腻焦糊|c_give(""wetgoop""," & num & ")"
        namesi(408) = "shiwu食物|蹩脚的炖菜|c_give(""ratatouille""," & num & ")"
        namesi(409) = "shiwu食物|水果拼盘|c_give(""fruitmedley""," & num & ")"
        namesi(410) = "shiwu食物|玉米饼包炸鱼|c_give(""fishtacos""," & num & ")"
        namesi(411) = "shiwu食物|华夫饼|c_give(""waffles""," & num & ")"
        namesi(412) = "shiwu食物|火鸡正餐|c_give(""turkeydinner""," & num & ")"
        namesi(413) = "shiwu食物|鱼肉条|c_give(""fishsticks""," & num & ")"
        namesi(414) = "shiwu食物|香酥茄盒|c_give(""stuffedeggplant""," & num & ")"
        namesi(415) = "shiwu食物|甜蜜金砖|c_give(""honeynuggets""," & num & ")"
        namesi(416) = "shiwu食物|肉丸|c_give(""meatballs""," & num & ")"
        namesi(417) = "shiwu食物|果酱蜜饯|c_give(""jammypreserves""," & num & ")"
        namesi(418) = "shiwu食物|怪物千层饼|c_give(""monsterlasagna""," & num & ")"
        namesi(419) = "shiwu食物|鳗鱼料理|c_give(""unagi""," & num & ")"
        namesi(420) = "shiwu食物|蜂蜜绷带|c_give(""bandage""," & num & ")"
        namesi(421) = "shiwu食物|治疗药膏|c_give(""healingsalve""," & num & ")"
        namesi(422) = "shiwu食物|腐烂食物|c_give(""spoiled_food""," & num & ")"
        namesi(423) = "shiwu食物|花沙拉|c_give(""flowersalad""," & num & ")"
        namesi(424) = "shiwu食物|冰激淋|c_give(""icecream""," & num & ")"
        namesi(425) = "shiwu食物|西瓜冰|c_give(""watermelonicle""," & num & ")"
        namesi(426) = "shiwu食物|干果|c_give(""trailmix""," & num & ")"
        namesi(427) = "shiwu食物|咖喱|c_give(""hotchili""," & num & ")"
        namesi(428) = "shiwu食物|鳄梨酱|c_give(""guacamole""," & num & ")"
        namesi(429) = "shiwu食物|羊奶|c_give(""goatmilk""," & num & ")"
        '动物
        namesi(430) = "dongwu动物|兔子|c_give(""rabbit""," & num & ")"
        ' An entry is tested once per search, so it adds at most one row. This holds even when the
        ' typed text occurs in more than one field, such as the category and the appended pinyin.
        namesi(431) = "dongwu动物|火鸡|c_give(""perd""," & num & ")"
        namesi(432) = "dongwu动物|乌鸦|c_give(""crow""," & num & ")"
        namesi(433) = "dongwu动物|红雀|c_give(""robin""," & num & ")"
        namesi(434) = "dongwu动物|雪雀|c_give(""robin_winter""," & num & ")"
        namesi(435) = "dongwu动物|蝴蝶|c_give(""butterfly""," & num & ")"
        namesi(436) = "dongwu动物|萤火虫|c_give(""fireflies""," & num & ")"
        namesi(437) = "dongwu动物|蜜蜂|c_give(""bee""," & num & ")"
        namesi(438) = "dongwu动物|杀人蜂|c_give(""killerbee""," & num & ")"
        namesi(439) = "dongwu动物|苍蝇|c_give(""flies""," & num & ")"
        namesi(440) = "dongwu动物|蚊子|c_give(""mosquito""," & num & ")"
        namesi(441) = "dongwu动物|青蛙|c_give(""frog""," & num & ")"
        namesi(442) = "dongwu动物|牛|c_give(""beefalo""," & num & ")"
        namesi(443) = "dongwu动物|小牛|c_give(""babybeefalo""," & num & ")"
        namesi(444) = "dongwu动物|闪电羊|c_give(""lightninggoat""," & num & ")"
        namesi(445) = "dongwu动物|猪人|c_give(""pigman""," & num & ")"
        namesi(446) = "dongwu动物|猪守卫|c_give(""pigguard""," & num & ")"
        namesi(447) = "dongwu动物|兔人|c_give(""bunnyman""," & num & ")"
        namesi(448) = "dongwu动物|鱼人|c_give(""merm""," & num & ")"
        ' Typing spider lists eleven rows: the gland and egg sack in materials, the hat, the cave
        ' hole and the den, and the six spider creatures starting here.
        namesi(449) = "dongwu动物|洞穴蜘蛛|c_give(""spider_hider""," & num & ")"
        namesi(450) = "dongwu动物|喷射蜘蛛|c_give(""spider_spitter""," & num & ")"
        namesi(451) = "dongwu动物|地面小蜘蛛|c_give(""spider""," & num & ")"
        namesi(452) = "dongwu动物|地面绿蜘蛛|c_give(""spider_warrior""," & num & ")"
        namesi(453) = "dongwu动物|蜘蛛女王|c_give(""spiderqueen""," & num & ")"
        namesi(454) = "dongwu动物|白蜘蛛|c_give(""spider_dropper""," & num & ")"
        namesi(455) = "dongwu动物|猎狗|c_give(""hound""," & num & ")"
        namesi(456) = "dongwu动物|红色猎狗|c_give(""firehound""," & num & ")"
        namesi(457) = "dongwu动物|冰狗|c_give(""icehound""," & num & ")"
        namesi(458) = "dongwu动物|触手|c_give(""tentacle""," & num & ")"
        namesi(459) = "dongwu动物|巨型触手|c_give(""tentacle_garden""," & num & ")"
        namesi(460) = "dongwu动物|树精|c_give(""leif""," & num & ")"
        namesi(461) = "dongwu动物|稀有树精|c_give(""leif_sparse""," & num & ")"
        namesi(462) = "dongwu动物|海象|c_give(""walrus""," & num & ")"
        namesi(463) = "dongwu动物|小海象|c_give(""little_walrus""," & num & ")"
        namesi(464) = "dongwu动物|小高鸟|c_give(""smallbird""," & num & ")"
        namesi(465) = "dongwu动物|青年高鸟|c_give(""teenbird""," & num & ")"
        namesi(466) = "dongwu动物|高鸟|c_give(""tallbird""," & num & ")"
        namesi(467) = "dongwu动物|夏象|c_give(""koalefant_summer""," & num & ")"
        namesi(468) = "dongwu动物|冬象|c_give(""koalefant_winter""," & num & ")"
        namesi(469) = "dongwu动物|企鹅|c_give(""penguin""," & num & ")"
        namesi(470) = "dongwu动物|蜗牛龟|c_give(""slurtle""," & num & ")"
        namesi(471) = "dongwu动物|黏糊虫|c_give(""snurtle""," & num & ")"
        namesi(472) = "dongwu动物|蝙蝠|c_give(""bat""," & num & ")"
        namesi(473) = "dongwu动物|龙虾|c_give(""rocky""," & num & ")"
        namesi(474) = "dongwu动物|猴子|c_give(""monkey""," & num & ")"
        namesi(475) = "dongwu动物|缀食者|c_give(""slurper""," & num & ")"
        namesi(476) = "dongwu动物|秃鹫|c_give(""buzzard""," & num & ")"
        namesi(477) = "dongwu动物|鼹鼠|c_give(""mole""," & num & ")"
        namesi(478) = "dongwu动物|浣熊|c_give(""catcoon""," & num & ")"
        namesi(479) = "dongwu动物|发条骑士|c_give(""knight""," & num & ")"
        namesi(480) = "dongwu动物|主教|c_give(""bishop""," & num & ")"
        namesi(481) = "dongwu动物|战车|c_give(""rook""," & num & ")"
        namesi(482) = "dongwu动物|爬行暗影怪|c_give(""crawlinghorror""," & num & ")"
        namesi(483) = "dongwu动物|尖嘴暗影怪|c_give(""terrorbeak""," & num & ")"
        namesi(484) = "dongwu动物|巨鹿|c_give(""deerclops""," & num & ")"
        namesi(485) = "dongwu动物|远古守护者|c_give(""minotaur""," & num & ")"
        namesi(486) = "dongwu动物|远古虫子|c_give(""worm""," & num & ")"
        namesi(487) = "dongwu动物|阿比盖尔|c_give(""abigail""," & num & ")"
        namesi(488) = "dongwu动物|幽灵|c_give(""ghost""," & num & ")"
        namesi(489) = "dongwu动物|麦斯威尔黑影小人|c_give(""shadowwaxwell""," & num & ")"
        namesi(490) = "dongwu动物|坎普斯|c_give(""krampus""," & num & ")"
        namesi(491) = "dongwu动物|格罗门|c_give(""glommer""," & num & ")"
        namesi(492) = "dongwu动物|切斯特|c_give(""chester""," & num & ")"
        namesi(493) = "dongwu动物|食人花|c_give(""lureplant""," & num & ")"
        namesi(494) = "dongwu动物|食人花眼睛|c_give(""eyeplant""," & num & ")"
        namesi(495) = "dongwu动物|大脚|c_give(""bigfoot""," & num & ")"
        namesi(496) = "dongwu动物|猪王|c_give(""pigking""," & num & ")"
        namesi(497) = "dongwu动物|鹿鸭|c_give(""moose""," & num & ")"
        namesi(498) = "dongwu动物|小鸭|c_give(""mossling""," & num & ")"
        namesi(499) = "dongwu动物|蜻蜓|c_give(""dragonfly""," & num & ")"
        namesi(500) = "dongwu动物|座狼|c_give(""warg""," & num & ")"
        namesi(501) = "dongwu动物|熊|c_give(""bearger""," & num & ")"
        namesi(502) = "dongwu动物|坚果鸭|c_give(""birchnutdrake""," & num & ")"
        namesi(503) = "dongwu动物|鹿鸭蛋|c_give(""mooseegg""," & num & ")"
        '植物
        namesi(504) = "zhiwu植物|花|c_give(""flower""," & num & ")"
        ' Typing 噩梦 lists three rows: the petals and the fuel in the materials group, and this
        ' flower.
        namesi(505) = "zhiwu植物|噩梦花|c_give(""flower_evil""," & num & ")"
        namesi(506) = "zhiwu植物|长在地上的胡萝卜|c_give(""carrot_planted""," & num & ")"
        namesi(507) = "zhiwu植物|长在地上的草|c_give(""grass""," & num & ")"
        namesi(508) = "zhiwu植物|草根|c_give(""depleted_grass""," & num & ")"
        namesi(509) = "zhiwu植物|长草簇|c_give(""dug_grass""," & num & ")"
        namesi(510) = "zhiwu植物|树苗|c_give(""sapling""," & num & ")"
        ' Typing dug_ lists the five diggable rows in this group: grass tufts, sapling, both berry
        ' bushes and the spiky bush.
        namesi(511) = "zhiwu植物|可种的树苗|c_give(""dug_sapling""," & num & ")"
        namesi(512) = "zhiwu植物|果树丛|c_give(""berrybush""," & num & ")"
        namesi(513) = "zhiwu植物|可种的果树丛|c_give(""dug_berrybush""," & num & ")"
        namesi(514) = "zhiwu植物|果树丛2|c_give(""berrybush2""," & num & ")"
        namesi(515) = "zhiwu植物|可种的果树丛2|c_give(""dug_berrybush2""," & num & ")"
        namesi(516) = "zhiwu植物|尖刺灌木|c_give(""marsh_bush""," & num & ")"
        namesi(517) = "zhiwu植物|可种的尖刺灌木|c_give(""dug_marsh_bush""," & num & ")"
        namesi(518) = "zhiwu植物|芦苇|c_give(""reeds""," & num & ")"
        namesi(519) = "zhiwu植物|洞穴苔藓|c_give(""lichen""," & num & ")"
        namesi(520) = "zhiwu植物|蕨类植物|c_give(""cave_fern""," & num & ")"
        namesi(521) = "zhiwu植物|树|c_give(""evergreen""," & num & ")"
        namesi(522) = "zhiwu植物|无松果的树|c_give(""evergreen_sparse""," & num & ")"
        namesi(523) = "zhiwu植物|针叶树|c_give(""marsh_tree""," & num & ")"
        namesi(524) = "zhiwu植物|洞穴香蕉树|c_give(""cave_banana_tree""," & num & ")"
        namesi(525) = "zhiwu植物|活树|c_give(""livingtree""," & num & ")"
        namesi(526) = "zhiwu植物|橡树|c_give(""deciduoustree""," & num & ")"
        namesi(527) = "zhiwu植物|高橡树|c_give(""deciduoustree_tall""," & num & ")"
        namesi(528) = "zhiwu植物|矮橡树|c_give(""deciduoustree_short""," & num & ")"
        ' Typing 蘑菇 lists twelve rows: the six picked and cooked caps in the food group, these
        ' three mushrooms, and the three mushroom trees that follow.
        namesi(529) = "zhiwu植物|红蘑菇|c_give(""red_mushroom""," & num & ")"
        namesi(530) = "zhiwu植物|绿蘑菇|c_give(""green_mushroom""," & num & ")"
        namesi(531) = "zhiwu植物|蓝蘑菇|c_give(""blue_mushroom""," & num & ")"
        namesi(532) = "zhiwu植物|高蘑菇树|c_give(""mushtree_tall""," & num & ")"
        namesi(533) = "zhiwu植物|中蘑菇树|c_give(""mushtree_medium""," & num & ")"
        namesi(534) = "zhiwu植物|小蘑菇树|c_give(""mushtree_small""," & num & ")"
        namesi(535) = "zhiwu植物|单朵洞穴花|c_give(""flower_cave""," & num & ")"
        ' The single, double and triple cave flower rows all share the flower_cave prefix in their
        ' ids. Typing flower_cave lists exactly these three rows.
        namesi(536) = "zhiwu植物|双朵洞穴花|c_give(""flower_cave_double""," & num & ")"
        namesi(537) = "zhiwu植物|三朵洞穴花|c_give(""flower_cave_triple""," & num & ")"
        namesi(538) = "zhiwu植物|滚草|c_give(""tumbleweed""," & num & ")"
        namesi(539) = "zhiwu植物|仙人掌|c_give(""cactus""," & num & ")"
        namesi(540) = "zhiwu植物|仙人掌花|c_give(""cactus_flower""," & num & ")"
        ' Typing marsh_ lists four rows in this group: the spiky bush, its dug form, the marsh
        ' tree and this plant. The marsh turf is not among them, because its id has no underscore
        ' after that word.
        namesi(541) = "zhiwu植物|水塘边小草|c_give(""marsh_plant""," & num & ")"
        ' This is the last slot the array holds. The index 542 must stay equal to the array bound
        ' and to both loop ends.
        namesi(542) = "zhiwu植物|水藻|c_give(""pond_algae""," & num & ")"

        '使用NPinyin获得拼音 
        For a = 1 To 542
            '使用NPinyin获得拼音 
            namesi(a) = namesi(a) + "|" + Replace(NPinyin.Pinyin.GetPinyin(namesi(a)), " ", "")
        Next
    End Sub

    ''' <summary>
    ''' Runs a full scan of all 542 entries on every change of the text, including the change made
    ''' by the clear button. Any exception is dropped, so typing is never interrupted by a failed
    ''' search.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged
        ' ShowMatches always returns an empty string, and the result is discarded here. Its only
        ' effect is the rebuilt grid. An exception part-way through the loop leaves the rows added
        ' so far on screen.
        Try
            '传实参
            ShowMatches(TextBox1.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the clicked row's command. The designer sets no Minimum or Maximum on NumericUpDown1,
    ''' so its default range of 0 to 100 applies, and a quantity of 0 is copied as it stands. If the
    ''' lookup throws, for example on a row with no command text, the empty Catch leaves the
    ''' clipboard as it was.
    ''' </summary>
    Private Sub D1_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles D1.CellClick
        ' A click on the column header gives e.RowIndex = -1, and Rows(-1) throws. The Catch then
        ' turns that click into a no-op, so only body cells copy anything.
        Try
            ' Every occurrence of num in the command is replaced, so no item id in the table may
            ' contain those three letters. With a quantity of 5, the row for 草 copies
            ' c_give("cutgrass",5). Cells(1).Value is an Object, so Replace is bound at run time
            ' and the Decimal quantity is turned into text there.
            My.Computer.Clipboard.SetData(DataFormats.Text, D1.Rows(e.RowIndex).Cells(1).Value.replace("num", NumericUpDown1.Value))
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Runs on every change of NumericUpDown1.Value, whether from the arrows or from typing in the
    ''' box.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' CurrentRow is the row the user last clicked or moved to, not necessarily the last row
        ' copied. A spinner change after a new search re-copies whichever row the grid marks as
        ' current.
        Try
            ' Changing the quantity re-copies the current row's command, so the clipboard follows
            ' the spinner without another click. With an empty grid CurrentRow is Nothing, the
            ' line throws, and nothing is copied.
            My.Computer.Clipboard.SetData(DataFormats.Text, D1.Rows(D1.CurrentRow.Index).Cells(1).Value.replace("num", NumericUpDown1.Value))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Setting the text raises TextChanged, and ShowMatches with an empty string clears the result grid.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' The Try covers only the assignment. Any failure in the search that it triggers is
        ' already caught inside TextBox1_TextChanged.
        Try
            ' Assigning the same empty text again raises no TextChanged. In that case the grid
            ' keeps whatever it showed, and it is already empty after an earlier clear.
            TextBox1.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    '这里是函数，传入文本，返回一个值
    Function ShowMatches(searchText As String) As String
        ' Clearing first means each call rebuilds the list from scratch. For empty text the grid
        ' is left empty, which the clear button relies on.
        D1.Rows.Clear()
        ' An empty search shows nothing rather than all 542 entries.
        If searchText = "" Then Return ""
        ' Row indexes restart at 0 after the Clear, while table slots start at 1. This counter is
        ' therefore kept apart from i, and the two drift as soon as an entry fails to match.
        Dim number As Integer = 0
        ' This is a linear scan in table order, so results come out group by group in the order FillNames
        ' listed them.
        For i = 1 To 542
            ' InStr gives the 1-based position of the typed text, or 0 when it is absent, and any
            ' nonzero result counts as True. The match runs over the whole entry: category, name,
            ' command and pinyin. So typing an English id such as cutgrass finds its row, while
            ' typing num or c_give matches all 542 rows.
            If InStr(namesi(i), searchText) Then
                ' number counts the rows added since the Clear, so it is the index of the row
                ' Rows.Add just appended.
                D1.Rows.Add()
                ' Field 1 is the Chinese name shown to the user. The category and pinyin fields
                ' take part in the match but are never displayed.
                D1.Rows(number).Cells(0).Value = namesi(i).Split("|")(1)
                ' Field 2 is the command with the num placeholder. Column 1 is the one both copy
                ' handlers read and rewrite.
                D1.Rows(number).Cells(1).Value = namesi(i).Split("|")(2)
                ' The increment must come after both cell writes. If it ran earlier, the name and
                ' command would be written into a row that does not exist yet and an exception
                ' would be thrown.
                number = number + 1
            End If
        Next
        ' The return value carries nothing, because results reach the user only through the grid
        ' rows.
        Return ""
    End Function

End Class
