' Stand-in for the NPinyin package, which NuGet does not serve here. It holds only the member that
' Mainform calls, and the Mandarin readings of the characters in Mainform's table: Unihan's
' kMandarin reading that the table's words use, without tone mark and with ü written v, grouped by
' syllable.
Public Class Pinyin

    Private Shared ReadOnly Table As String =
        "a阿 ai矮 an暗 ba巴 bai白 ban半板瓣般 bang棒膀 bao保包宝 bei碑背被 beng绷 bi比避鼻" &
        " bian便蝙边 biao镖 bie蹩 bing冰柄饼 bo伯卜 bu捕部 cai材菜采 can餐 cang苍 cao操草" &
        " ceng层 cha叉 chan铲 chao巢 che车 chen衬 cheng橙 chi池翅齿 chong虫 chu出触" &
        " chuai啜 chuan串传穿 chui吹锤 ci刺 cong丛 cu簇 cui催 da大打 dai带戴 dan单蛋" &
        " dao刀 de德的 deng灯 di地底 dian电 diao雕 die蝶 ding定 diu铥 dong冬动洞" &
        " du度独 duan短 dui堆 dun炖 duo多朵 e噩饿鳄鹅 er尔耳 fa发法 fan反 fang房防" &
        " fei妃废肥 fen分坟粪 feng疯缝蜂风 fu夫孵斧符腐蝠 gai盖 gan干竿 gao糕膏镐高 ge格 gen根" &
        " gong功工 gou垢狗 gu古固菇骨 gua瓜 guai怪 guan冠灌管 guang光 gui龟 gun棍滚" &
        " guo果锅 hai海 han寒 he核盒 hei黑 hong红 hou猴 hu护糊胡蝴 hua化华滑花 huai坏" &
        " huan唤浣环 huang黄 hui回毁灰 huo活火 ji机激祭级计迹饥鸡 jia架甲茄 jian件剑坚尖建箭饯" &
        " jiang奖浆酱 jiao教焦脚蕉角 jie解 jin金 jing晶睛精阱 jiu鹫 ju具巨炬 juan卷 jue蕨" &
        " jun菌 ka咖 kan坎看 ke可壳科 keng坑 kong空 kou口 ku骷 kuai块 kuang矿 kui盔" &
        " la拉 lan烂蓝 lang狼 le乐 lei类雷 leng冷 li丽喱梨理礼里 lian炼莲 liang晾量" &
        " liao料疗 lie猎 lin林淋鳞 ling灵铃零 liu榴 long笼龙 lou髅 lu芦路露鹿 luan卵" &
        " lun轮 luo洛罗萝 lv绿 ma麻 mai麦 man曼鳗 mao冒帽毛矛 men门 meng梦 mi米蜜" &
        " mian眠面 miao苗 mie灭 ming明 mo蘑魔 mu墓木 nai奶 nan南 nang囊 neng能 ni泥腻" &
        " nian年黏 niao鸟 ning泞 niu牛 nong农 nv女 pa爬 pai排牌 pan盘 pao炮 pen喷盆" &
        " peng篷 pi皮 pian片 pin拼 ping瓶 pu普铺 qi企器棋气骑 qian千 qiang墙 qiao巧" &
        " qie切 qin琴 qing擎蜻青 qiu丘球 qu曲 quan犬 que雀 ran燃 re热 ren人纫 ri日" &
        " rou肉 san三伞 se色 sen森 sha杀沙 shan山扇衫闪 shang上 shao烧 she射 shen身" &
        " sheng生绳 shi士师是湿石食 shou守手 shu书术树熟竖鼠 shuang双 shui水睡 si丝斯" &
        " song松送 su酥 sui燧碎 sun损 ta塔 tai台太苔 tan坛探毯炭 tang塘汤糖 te特 ti体剃提" &
        " tian甜田 tiao条 ting蜓 tong桶 tou头 tu兔土秃 tui腿 wa瓦蛙 wan丸 wang王网" &
        " wei卫威尾苇薇韦 wen温蚊 wo窝蜗 wu乌午屋无武污物 xi席稀西 xia下夏虾 xian仙腺藓限险陷馅" &
        " xiang像橡箱象香 xiao小硝箫 xie械 xin心 xing型星行 xiong熊 xu墟 xuan旋玄" &
        " xue学穴血雪 ya牙鸦鸭 yan岩眼鼹 yang羊 yao腰药 ye叶夜液野 yi一夷椅疑衣 yin引阴音" &
        " ying影硬荧萤营蝇 you幽有油 yu玉羽雨鱼 yuan原圆远 zai在栽 zao藻 ze泽 zha炸 zhai摘" &
        " zhan战粘 zhang帐掌杖章长 zhao召沼照罩 zhe者这 zhen针 zheng正" &
        " zhi之制只志指枝植汁治纸芝蜘质 zhong中种重 zhu主柱煮猪筑蛛 zhuan砖 zhuang状 zhui缀" &
        " zhuo桌 zi子紫 zong纵 zou奏走 zu足 zui嘴醉 zuo座"

    Private Shared ReadOnly Syllables As Dictionary(Of Char, String) = ReadTable()

    Private Shared Function ReadTable() As Dictionary(Of Char, String)
        Dim result As New Dictionary(Of Char, String)
        For Each group In Table.Split(" "c)
            Dim length = 0
            Do While AscW(group(length)) < 128
                length += 1
            Loop
            For Each c In group.Substring(length)
                result(c) = group.Substring(0, length)
            Next
        Next
        Return result
    End Function

    ''' <summary>
    ''' Turns each Chinese character into its syllable, lowercase and without tone, with single
    ''' spaces between syllables. Every other character passes through unchanged.
    ''' </summary>
    Public Shared Function GetPinyin(text As String) As String
        Dim result As New System.Text.StringBuilder
        Dim afterSyllable = False
        For Each c In text
            Dim syllable As String = Nothing
            If Syllables.TryGetValue(c, syllable) Then
                If afterSyllable Then result.Append(" "c)
                result.Append(syllable)
            Else
                result.Append(c)
            End If
            afterSyllable = syllable IsNot Nothing
        Next
        Return result.ToString()
    End Function

End Class
