''' <summary>
''' Each default is addressed only by its index, so inserting or removing an entry moves every later
''' value into a different setting.
''' </summary>
Module InitConfgValue
    ''' <summary>
    ''' 初始化参数，用于中英文信息导入
    ''' </summary>
    Public Sub IndataConfig_Init()
        '初始化定值参数，所有定值参数设置在初始值
        ReDim InitConfig(341)
        ' ReDim without Preserve discards anything already in InitConfig and leaves 342 entries, 0
        ' to 341. The call below writes 0 to 340, so entry 341 keeps the default that ReDim gave
        ' it.
        IndataConfig_Init_600()
    End Sub
    '***********************************************************
    '     HAT600 线路保护装置,定值初始化
    '***********************************************************
    Public Sub IndataConfig_Init_600()
        '初始化定值数据到InitConfig
        InitConfig(0) = 10  'R 零序补偿系数,INT
        ' These values are written straight into InitConfig, so the array must already reach at
        ' least index 340. Called on a shorter array this throws IndexOutOfRangeException partway
        ' through and leaves the earlier entries written.
        InitConfig(1) = 5   'X 零序补偿系数,INT
        InitConfig(2) = 10  'R 接地距离定值,INT
        InitConfig(3) = 5   'X 接地距离定值,INT
        ' 65535 is the largest 16-bit unsigned value. The note on index 21 uses it to mark a
        ' setting that is not set.
        InitConfig(4) = 65535   'R 相间距离定值,INT
        InitConfig(5) = 65535   'X 相间距离定值,INT
        InitConfig(6) = 0  '相间距离长延时,UINT0.1s
        InitConfig(7) = 0  '接地距离长延时,UINT0.1s
        InitConfig(8) = 0  '相间距离短延时,UINT0.01s
        InitConfig(9) = 0  '接地距离短延时,UINT0.01s
        ' Units follow the note on each line. At 0.01 s a value of 100 means 1.00 s.
        InitConfig(10) = 100  '接地距离加速延时,UINT0.01s
        InitConfig(11) = 100  '相间距离加速延时,UINT0.01s
        InitConfig(12) = 220  '标称线电压U 额定电压（二次值)kV,UINT
        InitConfig(13) = 1  '电流互感器一次额定里值,UINT
        InitConfig(14) = 120  '断路器参数K(I^2t),UINT0.01s
        InitConfig(15) = 115  '断路器参数T(I^2t),UINT0.01s
        ' The note below says this word picks the step for the delay settings. At 0 a stored 100
        ' means 1.00 s; at 1 the same 100 would mean 100 s.
        InitConfig(16) = 0  '整定延时定值公共控制字,UINT，
                            '1-1s延时整定；0-0.01s延时整定；
        InitConfig(17) = 1  '过流段零序电流定值,UINT0.001In
        ' At 0.001In a value of 1 means one thousandth of rated current.
        InitConfig(18) = 80  '过流段零序长延时,UINT0.01s
        InitConfig(19) = 85  '过流段零序中延时,UINT0.01s
        InitConfig(20) = 0  '过流段零序短延时,UINT0.01s
        ' 500 at 0.01 s is 5.00 s. Writing 65535 here would mark the item as not set.
        InitConfig(21) = 500  '过流段零序加速延时,UINT0.01s,不设该项整定为65535
        InitConfig(22) = 1  '零序反时限 反时限控制字,UINT
        InitConfig(23) = 110  '过流段零序反时限长延时,UINT0.01s
        InitConfig(24) = 104  '过流段零序反时限中延时,UINT0.01s
        InitConfig(25) = 0  '过流段零序反时限短延时,UINT0.01s
        InitConfig(26) = 1  '功率方向 零序功率方向控制字,UINT
        InitConfig(27) = 90  '过流段零序长延时,UINT0.01s
        InitConfig(28) = 96  '自适应零序过流定值门槛,UINT0.001In
        InitConfig(29) = 0  '重合闸后加速出口用控制字,UINT
        InitConfig(30) = 65535  '阶段式接地距离保护I段定值,UINT0.1欧姆
        InitConfig(31) = 1  'BIT0：阶段式接地距离保护I段方向,UINT1:为正向，0:不指向本线路
        InitConfig(32) = 0  '阶段式接地距离保护II,段定值,UINT0.1欧姆
        InitConfig(33) = 65535  '阶段式接地距离保护III,段定值,UINT0.1欧姆
        InitConfig(34) = 65535  '阶段式接地距离保护IV,段定值,UINT0.1欧姆
        InitConfig(35) = 0  '距离保护II,段保护延时,UINT0.01s
        InitConfig(36) = 50  '距离保护III,段保护长延时,UINT0.01s
        InitConfig(37) = 50  '距离保护IV,段保护中延时,UINT0.01s
        InitConfig(38) = 1  '距离保护IV,段反时限时间控制字,UINT字 0：长延时跳闸；1：中延时跳闸
        InitConfig(39) = 1  '距离保护III,段反时限时间控制字,UINT0：长延时跳闸；1：中延时跳闸
        InitConfig(40) = 10  '接地距离Ⅲ,段反时限长延时,UINT0.01s
        InitConfig(41) = 10  '接地距离Ⅲ,段反时限中延时,UINT0.01s
        InitConfig(42) = 0  '接地距离Ⅲ,段反时限短延时,UINT0.01s
        InitConfig(43) = 0  '过流段相间电流定值,UINT0.001In
        InitConfig(44) = 0  '过流段相间长延时,UINT0.01s
        InitConfig(45) = 1  '距离III,段电流闭锁,UINT0.001In
        InitConfig(46) = 0  '进线保护方式控制字,UINT0：不投进线保护；1：投进线保护
        InitConfig(47) = 0  '后加速退出时间,UINT0.01s
        InitConfig(48) = 5  '合闸于故障退出时间,UINT0.01s
        InitConfig(49) = 20  '解除后加速时限,UINT0.01s
        InitConfig(50) = 5  '沟通三相后加速退出时间,UINT0.01s
        InitConfig(51) = 0  '重合闸时间定值,UINT0.01s
        InitConfig(52) = 0  '重合闸方式,UINT0:单重；1:三重；2：停用
        ' Index 77 carries the same 120 degree default under the same name, so check both when
        ' changing this one.
        InitConfig(53) = 120  '同期无压合闸角,UINT度
        InitConfig(54) = 6  '同期合闸周期,UINT（周波）:同期合闸周期，60/频率=过零点时间,周波
        InitConfig(55) = 65535  '距离保护相间I,段定值,UINT0.1欧姆
        InitConfig(56) = 65535  '距离保护相间II,段定值,UINT0.1欧姆
        InitConfig(57) = 1  '距离保护相间I,段指向,UINT0.1欧姆
        InitConfig(58) = 50  '距离保护相间II,段阻抗角,UINT0.1欧姆
        InitConfig(59) = 1  '距离保护III.IV,段比率制动系数Kz,UINT（无名数）
        InitConfig(60) = 70  '距离保护III.IV,段阻抗角,UINT度：距离保护III,段阻抗角度数=KZ_DIST_Z*距离保护III,段定值
        InitConfig(61) = 130  '距离保护I,段阻抗角,UINT度：距离保护I,段阻抗角度数=KZ_DIST_Z*距离保护I,段定值
        InitConfig(62) = 0  '过流段定值保留1,UINT所有过流保护共用控制字
        InitConfig(63) = 0  '过流段定值保留2,UINT所有过流保护共用控制字
        InitConfig(64) = 0  '过流段定值保留3,UINT所有过流保护共用控制字
        InitConfig(65) = 0  '过流段定值保留4,UINT所有过流保护共用控制字
        InitConfig(66) = 0  '过流段定值保留1,UINT所有过流保护共用控制字
        InitConfig(67) = 0  '过流段定值保留2,UINT所有过流保护共用控制字
        InitConfig(68) = 0  '距离段定值保留1,UINT所有距离保护共用控制字
        InitConfig(69) = 0  '距离段定值保留2,UINT所有距离保护共用控制字
        InitConfig(70) = 0  '重合闸备用,UINT所有重合闸保护共用控制字
        InitConfig(71) = 0  '重合闸备用,UINT所有重合闸保护共用控制字
        InitConfig(72) = 1  '重合闸充电控制,UINT0：投入充电梯度，1：不投入充电梯度
        InitConfig(73) = 5  '重合闸充电时间,UINT充电时间
        InitConfig(74) = 0  '重合闸检查线路有压时间,UINT0.01s
        ' 720 at 0.01 s is 7.20 s. Index 76 has the same default.
        InitConfig(75) = 720  '沟通三相跳闸后重合闸时间定值,UINT0.01s
        InitConfig(76) = 720  '单相跳闸后0.1s后重合闸时间定值,UINT0.01s
        InitConfig(77) = 120  '同期无压合闸角,UINT度
        InitConfig(78) = 65535  '电压断线定值（低电压定值）,UINT0.001V
        InitConfig(79) = 65535  '控制字：电压断线闭锁距离保护；电压断线防跳.同期,UINT1：闭锁；0：不闭锁
        InitConfig(80) = 0  '重合闸小于0时闭锁重合闸定值,UINT0.001Ieq
        InitConfig(81) = 0  '临时定值组号控制,UINT1~4：执行临时定值1~4
        InitConfig(82) = 100  '断路器合位直流电压阀值,UINT0.001V
        InitConfig(83) = 105  '断路器分位直流电压阀值,UINT0.001V
        InitConfig(84) = 60  '同期检测周期,UINT（周波）:同期合闸周期，60/频率=过零点时间,周波
        InitConfig(85) = 0  '同期电压侧,UINT0：检测母线;1:检测直流;
        InitConfig(86) = 300  '合闸角已定导前时间,ms,INT同期合闸导前时间,0~200ms
        InitConfig(87) = 295  '合闸角未定导前时间,ms,INT同期合闸导前时间,0~200ms
        InitConfig(88) = 60  '同期检测角度,°,INT相位差=DEF_ANGLE+实测操作电压角度-表面角度
        InitConfig(89) = 65535  '有压无流定值及时间,ms:第1字0~20秒,第2字0~2倍额定电流
        InitConfig(90) = 65535  '大电流脉冲闭锁重合闸定值和时间,定值和时间,大电流脉冲闭锁重合闸定值和时间
        InitConfig(91) = 65535  '多相故障跳闸方式,BITS1~BIT0=00不三跳;01三相跳闸;10延时加速三跳;11永跳闭锁重合闸BITS3~BIT2=00不两跳;01两相跳闸;10延时加速两跳;11永跳闭锁重合闸（仅带选相元件有效）
        InitConfig(92) = 65535  '第一次加速距离及时间,0~20:第1字0.1~100s,第2字1~10%,第3字0.1秒,第4字继电器近似变比
        InitConfig(93) = 0  '跳闸失灵定值,ms:跳闸失灵定时0~10000,自定义放大比例0~1
        InitConfig(94) = 0  '控制字 差动保护用PT断线 ,INT=0只闭锁差动保护, =1报警并闭锁差动保护，保护闭锁时Bit7置位
        InitConfig(95) = 0  '控制字轻瓦斯动作是否闭重合 1投入 0退出
        InitConfig(96) = 1  '控制字零序方向保护 1投入 0退出
        InitConfig(97) = 1  '控制字电动机方向保护 1投入 0退出
        InitConfig(98) = 0  '控制字端子过流保护 1投入 0退出
        InitConfig(99) = 0  '控制字PT断线零序加速低压保护&
        InitConfig(100) = 30  '复压过流开放电压,V:开放电压值
        InitConfig(101) = 4095  '控制字复压过流2延长段\1\2段 BIT7~BIT4延长段\2,BIT3~BIT0 1\2段
        InitConfig(102) = 65535  '控制字二次谐波制动,0=退出；1=投入方向
        InitConfig(103) = 65535  '控制字解列定值2/6/10/14/ BIT0  =0退出解列 =1投入解列 BIT1  = 0按频率解列 =1按电压解列 BIT2  = 0自动解列 =1手动解列
        InitConfig(104) = 65535  '同期角度差,度
        InitConfig(105) = 65535  '同期启动压差,KV
        InitConfig(106) = 65535  '同期启动频差,HZ
        InitConfig(107) = 65535  '同期对侧取出设定0-7    放大500倍
        InitConfig(108) = 4095  '所有过流二次谐波闭锁： BIT7~BIT4二次谐波制动电流；BIT3~BIT0二次谐波制动报警\闭锁
        InitConfig(109) = 0  '备用,UINT
        InitConfig(110) = 0  '备用,UINT
        InitConfig(111) = 1  '重合闸方式控制字2,UINT2:锁重合闸控制字才按特殊重合属性，即为锁重合闸功能，只对外总启动开入和外合闸开入(CHF1_DI_RECV_OUT_START)有效； 3:控合闸任何情况下合闸开入开出都可以动作， 不判出口闭重，只对外合闸开入和外合闸开入(CHF1_DI_RECV_OUT_CLOSE)有效； 0：取消外来合闸不受控制；1：外来合闸受控制；
        InitConfig(112) = 1  '重合闸方式控制字,UINT0:外部不启动；=2、1:外部启动本装置重合闸；=255000启动时沟通三相s；=255001启动时不沟通三相s
        InitConfig(113) = 0  '停用重合闸时发闭锁重合闸信号的时间,UINT停用重合闸时开出闭锁重合闸信号的时间
        InitConfig(114) = 0  '重合闸两侧定值切换模式,UINT0：强制本侧；1：强制对侧；2：先本侧后对侧
        InitConfig(115) = 30  '重合闸检线路无压延时,UINT0.01s
        InitConfig(116) = 1  '单重定义为两相故障闭重,UINT非零代表单重定义为两相故障闭重
        InitConfig(117) = 500  '重合充电时间,UINT充电时间
        InitConfig(118) = 500  '弹簧未储能闭锁年合闸脉冲展宽时间,UINT弹簧未储能闭锁年合闸脉冲展宽时间
        InitConfig(119) = 500  '遥控合闸脉冲展宽时间,UINT遥控合闸脉冲展宽时间
        InitConfig(120) = 200  '遥控分闸脉冲展宽时间,UINT遥控分闸跳闸脉冲展宽时间
        InitConfig(121) = 200  '遥控复归脉冲展宽时间,UINT遥控复归跳闸脉冲展宽时间
        InitConfig(122) = 1  '高频开放保护时间,高频零序,UINT高频零序开放保护时间控制字
        InitConfig(123) = 120  '接地合闸角,UINT度
        InitConfig(124) = 0  '检TV断线控制字,UINT0：不投进线保护；1：投进线保护
        InitConfig(125) = 0  '检无压控制字,UINT0:检母线无压；1:检线路无压
        InitConfig(126) = 10  '断路器三相不一致延时,UINT0.01s
        InitConfig(127) = 36  '断路器三相不一致电流定值,UINT0.001In
        InitConfig(128) = 0  '母线差动退出控制,UINT非零代表退出相应的后加速出口
        InitConfig(129) = 300  '对TA断线进行差动保护闭锁的时间,UINT单母线或分段系统中，选择某段母线的任一支路TA断线，闭锁该段母线上所有支路的差动元件的时间
        InitConfig(130) = 65535  '母线接入设置,UINT每个间隔所接入的母线
        InitConfig(131) = 65535  '母线连接设置,单母线或分段系统中，该段母线上所有支路都必须用同一个字表示:其中“联接母线”代表[支路所接母线]
        InitConfig(132) = 65535  '刀闸位置设置,支路所接各母线对应刀闸的跳合位
        InitConfig(133) = 0  '重合闸后加速放大过电流定值,单段定值, 整定值为0~2倍额定电流
        InitConfig(134) = 90  '基波过流闭锁二次谐波过流段时间,204/208/224/228,UINT0.01s
        InitConfig(135) = 5  '备用,0.01s准备未做 跳闸出口脉宽
        ' 100 is the lowest value in the noted 100 to 1000 ms range.
        InitConfig(136) = 100  '电量脉冲宽度,(100~1000ms)
        ' 1 lies inside the noted 0 to 50 ms range.
        InitConfig(137) = 1  '电量脉冲拖尾时间,(0~50ms)
        InitConfig(138) = 0  '110KV电压等级,0-110KV，1-220KV，2-500KV
        InitConfig(139) = 50  '动作结果上传时间,秒
        InitConfig(140) = 5  '断路器变下拉延时,0.1～25.0秒，步长: 0.1秒
        InitConfig(141) = 3  '根据线路TV配置,0.2～5.0，步长: 0.1
        InitConfig(142) = 0  '同期导前时间调整值,0～500，步长: 1ms
        InitConfig(143) = 65535 '复归时间,60～600
        InitConfig(144) = 65535 '同期TV装于线路同期电压计算:装于线路异期电压计算:装于线路
        InitConfig(145) = 65535 '装于线路
        InitConfig(146) = 65535 '线路TV端链接配置 0线路TV在母线侧，1线路TV在线路侧方向 BIT0~BIT3表示第1-4串线路TV 与线路的情况
        InitConfig(147) = 1 '小电流录波控制字(0--该功能无效，1--该功能有效)
        InitConfig(148) = 0 '开入量反位控制字：每一位描述某一开入量是否取反位
        '整定定值公共控制字, UINT, 80H:线路板保护数据初始化过, 与所有关键定值校验和一起整定;(1) BIT11, 整定定值公共控制字-报告; BIT0~BIT7, 偏移为0~7的定值;
        '(2) BIT12, 整定定值公共控制字-PT检无压, BIT8~BIT10, 偏移为8~10的定值;
        '=1, 取消为了过U值. 毛病录波启动的条件内部增设了一个条件U < 0. 7Un
        '(3) BIT13, 整定定值公共控制字-重合闸放电.
        InitConfig(149) = 8 '整定定值公共控制字, UINT, 80H:线路板保护数据初始化过, 与所有关键定值校验和一起整定;
        '=非零时, 将重合闸放电.BIT14~BIT15, 设置在0~3之间, 0\1\2,扩展为保留段定值.处理：除这三个控制字。
        InitConfig(150) = 0  '微机保护基本初始化
        InitConfig(151) = 0  '微机保护保留控制1
        InitConfig(152) = 0  '微机保护保留控制2
        InitConfig(153) = 0  '微机保护保留控制3
        InitConfig(154) = 0  '微机保护保留控制4
        InitConfig(155) = 0  '微机保护保留控制5
        InitConfig(156) = 0  '微机保护保留控制6
        InitConfig(157) = 0  '微机保护保留控制7
        InitConfig(158) = 0  '微机保护保留控制8
        InitConfig(159) = 0  '微机保护保留控制9
        InitConfig(160) = 0  '微机保护保留控制10
        InitConfig(161) = 0  '微机保护保留控制11
        InitConfig(162) = 0  '微机保护保留控制12
        InitConfig(163) = 0  '微机保护保留控制13
        InitConfig(164) = 0  '微机保护保留控制14
        InitConfig(165) = 0  '微机保护保留控制15
        InitConfig(166) = 0  '微机保护保留控制16
        ' Indexes 167 to 170 hold 65535, not 0 like the reserved control words above them.
        InitConfig(167) = 65535 '保留字1
        InitConfig(168) = 65535 '保留字2
        InitConfig(169) = 65535 '保留字3
        InitConfig(170) = 65535 '保留字4
        '---------------3OFP-A0.71测控定值以下-------------------------
        InitConfig(171) = 0 '遥信控制字1
        ' From 171 to 230 the remote-signal entries come in pairs: a control word, then the start
        ' number for that word. Entries marked as must be kept hold nonzero start numbers.
        InitConfig(172) = 49 '遥信起始号(必须保留)
        InitConfig(173) = 0 '遥信控制字2
        InitConfig(174) = 52 '遥信起始号(必须保留)
        InitConfig(175) = 0 '遥信控制字3
        InitConfig(176) = 35 '遥信起始号(必须保留)
        InitConfig(177) = 0 '遥信控制字4
        InitConfig(178) = 37 '遥信起始号(必须保留)
        InitConfig(179) = 0 '遥信控制字5
        InitConfig(180) = 1 '遥信起始号(必须保留)
        InitConfig(181) = 0 '遥信控制字6
        InitConfig(182) = 32 '遥信起始号(必须保留)
        InitConfig(183) = 0 '遥信控制字7
        InitConfig(184) = 1 '遥信起始号(必须保留)
        InitConfig(185) = 0 '遥信控制字8
        InitConfig(186) = 11 '遥信起始号(必须保留)
        InitConfig(187) = 0 '遥信控制字10
        InitConfig(188) = 0 '遥信起始号(必须保留)
        InitConfig(189) = 0 '遥信控制字11
        InitConfig(190) = 0 '遥信起始号
        InitConfig(191) = 0 '遥信控制字12
        InitConfig(192) = 0 '遥信起始号
        InitConfig(193) = 0 '遥信控制字13
        InitConfig(194) = 0 '遥信起始号
        InitConfig(195) = 0 '遥信控制字14
        InitConfig(196) = 23 '遥信起始号
        InitConfig(197) = 0 '遥信控制字15
        InitConfig(198) = 25 '遥信起始号(必须保留)
        InitConfig(199) = 1 '遥信控制字16
        InitConfig(200) = 0 '遥信起始号
        InitConfig(201) = 0 '遥信控制字17
        InitConfig(202) = 0 '遥信起始号
        InitConfig(203) = 0 '遥信控制字18
        InitConfig(204) = 0 '遥信起始号
        InitConfig(205) = 0 '遥信控制字19
        InitConfig(206) = 0 '遥信起始号
        InitConfig(207) = 0 '遥信控制字20
        InitConfig(208) = 0 '遥信起始号
        InitConfig(209) = 0 '遥信控制字21
        InitConfig(210) = 0 '遥信起始号
        InitConfig(211) = 0 '遥信控制字22
        InitConfig(212) = 0 '遥信起始号
        InitConfig(213) = 0 '遥信控制字23
        InitConfig(214) = 0 '遥信起始号
        InitConfig(215) = 0 '遥信控制字 24
        InitConfig(216) = 0 '遥信起始号
        InitConfig(217) = 0 '遥信控制字25
        InitConfig(218) = 0 '遥信起始号
        InitConfig(219) = 0 '遥信控制字26
        InitConfig(220) = 0 '遥信起始号
        InitConfig(221) = 0 '遥信控制字27
        InitConfig(222) = 0 '遥信起始号
        InitConfig(223) = 0 '遥信控制字28
        InitConfig(224) = 0 '遥信起始号
        InitConfig(225) = 0 '遥信控制字29
        InitConfig(226) = 0 '遥信起始号
        InitConfig(227) = 0 '遥信控制字30
        InitConfig(228) = 0 '遥信起始号
        InitConfig(229) = 0 '遥信控制字31
        InitConfig(230) = 0 '遥信起始号
        InitConfig(231) = 0 '遥信控制字32
        ' After the pairs come the telemetry control word and the telemetry address offset at 233.
        InitConfig(232) = 1 '遥测控制字
        InitConfig(233) = 0 '遥测地址偏移(必须保留)
        '---------------3OFP-A0.7测控定值及以上---------------------------
        InitConfig(234) = 1234 '校验码
        InitConfig(235) = 65535 '保留4
        ' The note gives channel 1 to 32, node 0 to 126, and 127 as broadcast. Both channels
        ' default to 2.
        InitConfig(236) = 2 '通道1号，通道编号，节点号(通道:1~32,节点:0~126), 广播是127
        InitConfig(237) = 2 '通道2号，通道编号，节点号(通道:1~32,节点:0~126), 广播是127
        InitConfig(238) = 0 '模拟量输入版1组1段 SC_MAIL_ENABLE 模拟量输入版1组1段 0-- 全投，  1--开出无效，  2--全不投
        InitConfig(239) = 0 '直流故障段组控制
        InitConfig(240) = 5
        InitConfig(241) = 0 '保留4
        InitConfig(242) = 65535 '保留4
        InitConfig(243) = 65535 '保留4
        InitConfig(244) = 65535 '保留4
        InitConfig(245) = 65535 '开入量选择 硬开入位置 0－4段定值整定,  BIT2 : BIT(3) : BIT0
        '只用于5TV1 2TA 主保护含：零序过流、方向、过流加速，零序功能
        'BIT7~BIT0, BIT15~BIT8位对应   8224(BIT5:0100000 2^5=32:)   8224～8231为第一段（已投入的小于等于4段）
        InitConfig(246) = 8224 '开入量选择 2-7段
        InitConfig(247) = 8224 '保护装置固有参数1,线路edit定值2,线路edit定值3,线路edit定值4,线路edit定值5,线路edit定值6
        InitConfig(248) = 8224 ' 保护装置固有参数2,线路edit定值7,线路edit定值8 ,线路edit定值9 ,线路edit定值10
        InitConfig(249) = 8224 ' 保护装置固有参数3,线路edit定值11 ,线路edit定值12,线路edit定值13,线路edit定值14
        InitConfig(250) = 8224 ' 整定定值公共控制字,线路edit定值15,线路edit定值16,线路edit定值17,线路edit定值18
        InitConfig(251) = 8224 '                    线路edit定值19 ,线路edit定值20,线路edit定值21,线路edit定值22
        InitConfig(252) = 8224 '                     线路edit定值23,线路edit定值24 ,线路edit定值25,线路edit定值26
        InitConfig(253) = 8224 '                     线路edit定值27 ,线路edit定值28,线路edit定值29,线路edit定值30
        InitConfig(254) = 8224 '事件报告控制字1      线路edit定值31 ,线路edit定值32 ,线路edit定值33,线路edit定值34
        InitConfig(255) = 8224 '事件报告控制字2      线路edit定值39,线路edit定值40,线路edit定值41,线路edit定值42
        InitConfig(256) = 8224 '事件报告控制字3      线路edit定值43 ,线路edit定值44,线路edit定值45,线路edit定值46
        InitConfig(257) = 8224 '事件报告控制字4      线路edit定值47 ,线路edit定值48 ,线路edit定值49 ,线路edit定值50
        InitConfig(258) = 8224 '事件报告控制字5      线路edit定值51,线路edit定值52,线路edit定值53,线路edit定值54
        InitConfig(259) = 8224 '    线路edit定值55 ,线路edit定值56 ,线路edit定值57 ,线路edit定值58
        InitConfig(260) = 8224 '   线路edit定值59 ,线路edit定值60,线路edit定值61,线路edit定值62
        InitConfig(261) = 8224 '线路edit定值63 ,线路edit定值64 ,线路edit定值65 ,线路edit定值66
        InitConfig(262) = 8224 '线路edit定值67 ,线路edit定值68,线路edit定值69,线路edit定值70
        InitConfig(263) = 8224 ' 线路edit定值71 ,线路edit定值72 ,线路edit定值73 ,线路edit定值74
        InitConfig(264) = 8224 ' 线路edit定值75 ,线路edit定值76 ,线路edit定值77 ,线路edit定值78
        InitConfig(265) = 8224 ' 线路edit定值79 ,线路edit定值80  ,线路edit定值81  ,线路edit定值82
        InitConfig(266) = 8224 ' 线路edit定值83  ,线路edit定值113  ,线路edit定值114 ,线路edit定值115
        InitConfig(267) = 8224 ' 线路edit定值116 ,线路edit定值117 ,线路edit定值118 ,线路edit定值119
        InitConfig(268) = 8224 ' 线路edit定值120 ,线路edit定值121 ,线路edit定值122 ,线路edit定值123
        InitConfig(269) = 8224 ' 线路edit定值124 ,线路edit定值125 ,线路edit定值126 ,线路edit定值127
        InitConfig(270) = 8224 ' 线路edit定值128 ,线路edit定值129 ,线路edit定值130 ,线路edit定值131
        InitConfig(271) = 8224 ' 线路edit定值132 , 线路edit定值133 ,线路edit定值134 ,线路edit定值135
        InitConfig(272) = 8224 ' 线路edit定值136 , 线路edit定值137,线路edit定值138,线路edit定值139
        InitConfig(273) = 8224 ' 线路edit定值140  ,线路edit定值141 ,线路edit定值142 ,线路edit定值143
        InitConfig(274) = 8224 ' 线路edit定值144,线路edit定值145,线路edit定值146,线路edit定值147
        InitConfig(275) = 8224 ' 线路edit定值148 ,线路edit定值149 ,线路edit定值150,线路edit定值151
        InitConfig(276) = 0 ' 以太网IP 地址问题处理
        InitConfig(277) = 0 ' 以太网IP 地址问题处理
        ' The address is stored one octet per entry, each in 0 to 255. Indexes 278 to 281 hold the
        ' local address and 292 to 295 the peer address, in the same order.
        InitConfig(278) = 192 ' IP 地址1
        InitConfig(279) = 168 ' IP 地址2
        InitConfig(280) = 0 ' IP 地址3
        InitConfig(281) = 100 ' IP 地址4
        InitConfig(282) = 0
        InitConfig(283) = 8
        InitConfig(284) = 220
        InitConfig(285) = 1
        InitConfig(286) = 2
        InitConfig(287) = 3
        InitConfig(288) = 255
        InitConfig(289) = 255
        InitConfig(290) = 255
        InitConfig(291) = 0
        InitConfig(292) = 192 ' 对端IP 地址1
        InitConfig(293) = 168 ' 对端IP 地址2
        InitConfig(294) = 0 ' 对端IP 地址3
        InitConfig(295) = 2 ' 对端IP 地址4
        InitConfig(296) = 211
        InitConfig(297) = 138
        InitConfig(298) = 24
        InitConfig(299) = 66
        InitConfig(300) = 0 ' 差动定值
        InitConfig(301) = 0 ' 差动定值
        InitConfig(302) = 0 ' 弱电源压差
        InitConfig(303) = 0 ' 远方录波
        InitConfig(304) = 0 ' 就地录波
        InitConfig(305) = 0 ' 启动采样频率
        InitConfig(306) = 0 ' 启动采样定值
        InitConfig(307) = 0 ' 保护动作第几次
        InitConfig(308) = 0 ' 保留4
        InitConfig(309) = 0 ' 保留4
        InitConfig(310) = 0
        InitConfig(311) = 0
        InitConfig(312) = 0
        InitConfig(313) = 0
        InitConfig(314) = 0
        InitConfig(315) = 0
        InitConfig(316) = 0
        InitConfig(317) = 0
        InitConfig(318) = 0
        InitConfig(319) = 0
        InitConfig(320) = 0
        InitConfig(321) = 0
        InitConfig(322) = 0
        InitConfig(323) = 0
        InitConfig(324) = 0
        InitConfig(325) = 0
        InitConfig(326) = 0
        InitConfig(327) = 0
        InitConfig(328) = 0
        InitConfig(329) = 0
        InitConfig(330) = 0
        InitConfig(331) = 0
        InitConfig(332) = 0
        InitConfig(333) = 0
        InitConfig(334) = 0
        InitConfig(335) = 0
        InitConfig(336) = 0
        InitConfig(337) = 0
        InitConfig(338) = 0
        InitConfig(339) = 0
        InitConfig(340) = 0
    End Sub
    Public Sub GetPrintName()
    End Sub
End Module
