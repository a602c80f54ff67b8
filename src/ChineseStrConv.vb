''' <summary>
''' StrConv, with its Simplified/Traditional Chinese conversions done from a character table where the VB run-time
''' cannot do them (Mono throws PlatformNotSupportedException); any other conversion is the run-time's own.
''' </summary>
Friend Module ChineseStrConv
    ''' <summary>
    ''' Paired by position with 繁体字: the character at index k here converts to the one at index k
    ''' there, so both tables must keep the same length and order.
    ''' </summary>
    Private Const 简体字 As String = "爱罢备贝笔毕边变宾补参仓产长尝车陈称诚迟齿虫础处触传闯创纯词辞从丛错达带单担胆导灯邓敌递点电钓调叠顶东冻动独读赌断队对吨" &
        "夺恶儿尔发罚阀飞废费纷坟奋丰风枫疯冯缝讽凤妇负该盖赶冈刚钢纲岗个给巩贡沟构购顾关观馆惯广归龟规轨贵国过汉号轰护华画话怀坏" &
        "欢环还换唤会绘货击机积鸡极际继价驾坚间艰监检减荐见舰剑将奖讲酱胶阶节洁结紧仅进劲惊经竞旧举剧惧据觉决军开壳课垦恳块宽矿亏" &
        "扩阔来兰拦栏烂劳乐类泪离礼丽厉励隶俩联莲连怜炼练粮两辆谅疗辽猎临邻灵龄领刘龙楼录陆虑乱论罗骂马买卖麦满猫门们梦弥庙灭亩难" &
        "脑恼闹拟鸟宁农浓欧盘赔喷鹏骗频贫凭评扑铺谱齐骑岂启气弃迁钱浅墙枪抢桥乔侨亲轻庆穷区驱权劝确让扰热认荣软锐润洒伞丧扫杀晒伤" &
        "赏烧绍设摄审声绳胜圣师时识实势适释兽书树帅双谁税顺说丝苏诉肃虽随岁孙损缩锁态谈汤烫涛讨腾题体条铁厅听统头图团弯湾万网为伟" &
        "违围卫稳问务雾无误习戏细虾吓鲜显险县现线宪献乡详响项萧晓协写谢兴许续选学寻训讯压鸭亚严盐颜验扬阳杨养样药爷页业叶医仪亿忆" &
        "艺议异义阴银饮隐应营赢拥优忧邮犹鱼与语狱预园员圆缘远愿约跃云运韵杂灾载赞枣则择泽贼赠闸诈债战张涨帐账赵这针侦阵镇争郑证织" &
        "执职纸质钟终种众昼猪烛嘱筑铸专砖转赚庄装状壮总纵钻组简没报场级术计红绿蓝黄铜锡闻阅静请数链删"
    Private Const 繁体字 As String = "愛罷備貝筆畢邊變賓補參倉產長嘗車陳稱誠遲齒蟲礎處觸傳闖創純詞辭從叢錯達帶單擔膽導燈鄧敵遞點電釣調疊頂東凍動獨讀賭斷隊對噸" &
        "奪惡兒爾發罰閥飛廢費紛墳奮豐風楓瘋馮縫諷鳳婦負該蓋趕岡剛鋼綱崗個給鞏貢溝構購顧關觀館慣廣歸龜規軌貴國過漢號轟護華畫話懷壞" &
        "歡環還換喚會繪貨擊機積雞極際繼價駕堅間艱監檢減薦見艦劍將獎講醬膠階節潔結緊僅進勁驚經競舊舉劇懼據覺決軍開殼課墾懇塊寬礦虧" &
        "擴闊來蘭攔欄爛勞樂類淚離禮麗厲勵隸倆聯蓮連憐煉練糧兩輛諒療遼獵臨鄰靈齡領劉龍樓錄陸慮亂論羅罵馬買賣麥滿貓門們夢彌廟滅畝難" &
        "腦惱鬧擬鳥寧農濃歐盤賠噴鵬騙頻貧憑評撲鋪譜齊騎豈啟氣棄遷錢淺牆槍搶橋喬僑親輕慶窮區驅權勸確讓擾熱認榮軟銳潤灑傘喪掃殺曬傷" &
        "賞燒紹設攝審聲繩勝聖師時識實勢適釋獸書樹帥雙誰稅順說絲蘇訴肅雖隨歲孫損縮鎖態談湯燙濤討騰題體條鐵廳聽統頭圖團彎灣萬網為偉" &
        "違圍衛穩問務霧無誤習戲細蝦嚇鮮顯險縣現線憲獻鄉詳響項蕭曉協寫謝興許續選學尋訓訊壓鴨亞嚴鹽顏驗揚陽楊養樣藥爺頁業葉醫儀億憶" &
        "藝議異義陰銀飲隱應營贏擁優憂郵猶魚與語獄預園員圓緣遠願約躍雲運韻雜災載贊棗則擇澤賊贈閘詐債戰張漲帳賬趙這針偵陣鎮爭鄭證織" &
        "執職紙質鐘終種眾晝豬燭囑築鑄專磚轉賺莊裝狀壯總縱鑽組簡沒報場級術計紅綠藍黃銅錫聞閱靜請數鏈刪"

    ''' <summary>
    ''' Cleared after the first PlatformNotSupportedException, so later Chinese conversions go
    ''' straight to the tables without trying the run-time again.
    ''' </summary>
    Private RunTimeConverts As Boolean = True

    Friend Function StrConv(ByVal str As String, ByVal Conversion As VbStrConv, Optional ByVal LocaleID As Integer = 0) As String
        ' Keeps only the two Chinese flags; with both set, chinese equals neither single flag, so
        ' the table path converts traditional to simplified.
        Dim chinese = Conversion And (VbStrConv.SimplifiedChinese Or VbStrConv.TraditionalChinese)
        If chinese = 0 Then Return Strings.StrConv(str, Conversion, LocaleID)
        If RunTimeConverts Then
            Try
                Return Strings.StrConv(str, Conversion, LocaleID)
            Catch ex As PlatformNotSupportedException
                RunTimeConverts = False
            End Try
        End If
        ' Any other flags combined with a Chinese one are ignored on this path. Example:
        ' TraditionalChinese looks each character up in 简体字 and, found at index k, swaps in
        ' 繁体字(k).
        Dim fromSet = If(chinese = VbStrConv.TraditionalChinese, 简体字, 繁体字)
        Dim toSet = If(chinese = VbStrConv.TraditionalChinese, 繁体字, 简体字)
        ' Nothing is treated as an empty string.
        Dim chars = If(str, "").ToCharArray()
        For i = 0 To chars.Length - 1
            Dim k = fromSet.IndexOf(chars(i))
            ' Characters absent from the source table are left unchanged.
            If k >= 0 Then chars(i) = toSet(k)
        Next
        Return New String(chars)
    End Function
End Module
