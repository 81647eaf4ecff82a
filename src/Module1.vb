''' <summary>
''' Because this is a Module, every member is Shared and reachable from anywhere in the project
''' without qualification, so the tables and scalars below form one program-wide store. Nothing here
''' assigns starting values, so numeric fields begin at 0, Booleans at False, Chars at the null
''' character and Strings at Nothing until other code sets them.
''' </summary>
Module Module1
    ''' <summary>
    ''' VB array declarations give the upper bound, not the count, so ConditionTable holds 61 values
    ''' at indexes 0 to 60.
    ''' </summary>
    Public ConditionTable(60) As Double
    ''' <summary>
    ''' This is 12 rows by 7 columns (indexes 0 to 11 and 0 to 6), or 84 cells. ImprovedLayerTable
    ''' and LayerInImprovementTable below have the same shape, so one pair of indexes fits all
    ''' three.
    ''' </summary>
    Public LayerTable(11, 6) As Double
    ''' <summary>
    ''' Has 50 entries, indexes 0 to 49, the same size as ImprovedGroundTable.
    ''' </summary>
    Public OriginalGroundTable(49) As Double
    ''' <summary>
    ''' This is 10 rows by 7 columns. The column range 0 to 6 matches LayerTable, but it has two
    ''' fewer rows, so a row index of 10 or 11 valid there throws IndexOutOfRangeException here.
    ''' </summary>
    Public LayerInputTable(9, 6) As Double
    ''' <summary>
    ''' Has 66 entries, indexes 0 to 65.
    ''' </summary>
    Public LowerGroundTable(65) As Double
    Public ImprovedLayerTable(11, 6) As Double
    Public LayerInImprovementTable(11, 6) As Double
    ''' <summary>
    ''' Has 10 entries, indexes 0 to 9.
    ''' </summary>
    Public HeightTable(9) As Double
    Public ImprovedGroundTable(49) As Double
    ''' <summary>
    ''' XCoords and YCoords are both 4 by 41 (indexes 0 to 3 and 0 to 40), so any index pair valid
    ''' in one is valid in the other.
    ''' </summary>
    Public XCoords(3, 40) As Double
    Public YCoords(3, 40) As Double
    ''' <summary>
    ''' RecordTable and PTEXT both run from 0 to 1800, giving 1801 slots each.
    ''' </summary>
    Public RecordTable(1800) As Double
    ''' <summary>
    ''' LengthTable and SectionXTable are both 3 by 41. WidthTable below keeps the same second bound
    ''' of 40 but has only rows 0 and 1.
    ''' </summary>
    Public LengthTable(2, 40) As Double
    Public SectionXTable(2, 40) As Double
    Public WidthTable(1, 40) As Double
    ''' <summary>
    ''' Has 21 entries, indexes 0 to 20, the same bound as the Integer arrays VIEWX and VIEWY.
    ''' </summary>
    Public SVIEW(20) As Double
    ''' <summary>
    ''' Has 21 entries, like ImprovedLayerBottomTable, WidthRatioSquared and WidthRatioTotal.
    ''' WidthRatioTable and ZTable stop at 10.
    ''' </summary>
    Public LayerBottomTable(20) As Double
    Public WidthRatioTable(10) As Double
    Public ZTable(10) As Double
    Public SoilTypeTable(50) As Double
    Public ImprovedLayerBottomTable(20) As Double
    Public WidthRatioSquared(20) As Double
    Public WidthRatioTotal(20) As Double
    ''' <summary>
    ''' This is 41 rows by 11 columns, the reverse orientation of the 2-D tables above, which put
    ''' the smaller bound first.
    ''' </summary>
    Public DrawWidthTable(40, 10) As Double
    ''' <summary>
    ''' SettlementTable and ImprovedSettlementTable are both 11 by 7, one row fewer than LayerTable
    ''' but with the same column range.
    ''' </summary>
    Public SettlementTable(10, 6) As Double
    Public ImprovedSettlementTable(10, 6) As Double
    Public DrawHeightTable(10) As Double
    ''' <summary>
    ''' These screen arrays are Integer, unlike the Double coordinate tables. Converting a Double
    ''' into them with CInt, or implicitly, rounds halves to even: 2.5 stores 2 and 3.5 stores 4.
    ''' </summary>
    Public LINEX(40) As Integer
    Public LINEY(40) As Integer
    Public VIEWX(20) As Integer
    Public VIEWY(20) As Integer
    ''' <summary>
    ''' Has 21 entries, indexes 0 to 20.
    ''' </summary>
    Public TABSET(20) As Integer
    ''' <summary>
    ''' Has 41 entries, matching the second bound of XCoords and LengthTable.
    ''' </summary>
    Public ColumnCentres(40) As Integer
    Public SOUSU As Double
    Public VIEWSCALE As Double
    Public D1 As Double
    Public D2 As Double
    Public D3 As Double
    Public D4 As Double
    Public D5 As Double
    Public D6 As Double
    Public D7 As Double
    Public D8 As Double
    Public D9 As Double
    Public D10 As Double
    Public A As Double
    Public GX As Double
    Public GY As Double
    Public U1 As Double
    Public U2 As Double
    Public U3 As Double
    Public C1 As Double
    Public Q As Double
    Public Q29 As Double
    Public Q33 As Double
    Public QT1 As Double
    Public QT2 As Double
    Public ST1 As Double
    Public ST2 As Double
    Public T1 As Double
    Public T2 As Double
    Public K1 As Double
    Public FF As Double
    Public SI As Double
    Public P As Double
    Public R33 As Double
    Public L11 As Double
    Public LMAX As Double
    Public L22 As Double
    Public Q11 As Double
    Public ER As Double
    Public DEG As Double
    Public PLANXMIN As Double
    Public PLANYMIN As Double
    Public DWPXMIN As Double
    Public DWPYMIN As Double
    Public XMAX As Double
    Public YMAX As Double
    Public XMAX2 As Double
    Public YMAX2 As Double
    Public SSCALE As Double
    Public XSCALE As Double
    Public YSCALE As Double
    Public XSSCALE As Double
    Public YSSCALE As Double
    Public MU As Double
    Public ML As Double
    Public SANTEI As Double
    Public SANTEIF4 As Double
    Public Influence As Double
    Public Fenced As Double
    Public Band As Double
    Public ENTYOU As Double
    Public Intake As Double
    Public DaisuuCount As Double
    Public HAISUI As Double
    Public GroundWater As Double
    Public Improvement As Double
    Public DayOver As Double
    Public WELLR As Integer
    Public X1 As Integer
    Public X2 As Integer
    Public Y1 As Integer
    Public Y2 As Integer
    Public X3 As Integer
    Public Y3 As Integer
    Public X4 As Integer
    Public Y4 As Integer
    Public X5 As Integer
    Public Y5 As Integer
    Public X6 As Integer
    Public Y6 As Integer
    Public PLANX As Integer
    Public PLANY As Integer
    Public PLANX1 As Integer
    Public PLANY1 As Integer
    Public PLANX2 As Integer
    Public PLANY2 As Integer
    Public PLANXX As Integer
    Public PLANXX1 As Integer
    Public PLANXX2 As Integer
    Public PLANXX3 As Integer
    Public PLANYY As Integer
    Public PLANYY1 As Integer
    Public PLANYY2 As Integer
    Public PLANYY3 As Integer
    Public NEWF As Integer
    Public NEW1 As Integer
    Public NEW2 As Integer
    Public NEW3 As Integer
    Public NEW4 As Integer
    Public NEW5 As Integer
    Public NEW6 As Integer
    Public NEW7 As Integer
    Public OLD As Integer
    Public PAGENO As Integer
    Public TEKIYOU As Integer
    Public WAKUSEN As Integer
    Public DISPW As Integer
    Public DISPH As Integer
    Public XP As Integer
    Public XP1 As Integer
    Public YP As Integer
    Public YP1 As Integer
    Public SP As Integer
    Public LINE1 As Integer
    Public LINE2 As Integer
    Public LINE3 As Integer
    Public LINE4 As Integer
    Public PNO As Integer
    Public CHP As Integer
    Public PLANSIZEX As Integer
    Public PLANSIZEY As Integer
    Public LINE5 As Integer
    Public LINE6 As Integer
    Public LINE7 As Integer
    Public LINE8 As Integer
    Public LINE9 As Integer
    Public LINE10 As Integer
    Public LINE11 As Integer
    Public LINE12 As Integer
    Public LINE13 As Integer
    Public LINE14 As Integer
    Public LINE15 As Integer
    Public LINE101 As Integer
    Public LINE102 As Integer
    Public LINE103 As Integer
    Public KAISUU As Integer
    Public LOGIN As Integer
    Public I As Integer
    Public I1 As Integer
    Public I2 As Integer
    Public I3 As Integer
    Public I4 As Integer
    Public I5 As Integer
    Public I6 As Integer
    Public I7 As Integer
    Public I8 As Integer
    Public I9 As Integer
    Public I999 As Integer
    Public J As Integer
    Public J1 As Integer
    Public J2 As Integer
    Public J3 As Integer
    Public J4 As Integer
    Public J5 As Integer
    Public J6 As Integer
    Public J7 As Integer
    Public J8 As Integer
    Public J9 As Integer
    Public J10 As Integer
    Public J11 As Integer
    Public J12 As Integer
    Public JR As Integer
    Public JRP As Integer
    Public filenum As Integer
    Public Msg As Integer
    Public chars As Integer
    Public lines As Integer
    Public LINE16 As Integer
    Public LINE17 As Integer
    Public LINE18 As Integer
    Public LINE19 As Integer
    Public LINE20 As Integer
    Public LINE21 As Integer
    Public LINE22 As Integer
    Public LINE23 As Integer
    Public LINE24 As Integer
    Public LINE25 As Integer
    Public PW1 As Integer                                 '表示用文字数(1行目)
    Public PW2 As Integer                                 '表示用文字数(2行目)
    Public PW3 As Integer                                 '表示用文字数(3行目)
    Public PW4 As Integer                                 '表示用文字数(4行目)
    Public PW5 As Integer                                 '表示用文字数(5行目)
    ''' <summary>
    ''' Has 11 strings, indexes 0 to 10, each Nothing until set. The &amp; operator treats Nothing
    ''' as an empty string, so concatenating an unset entry does not throw.
    ''' </summary>
    Public IndentTexts(10) As String
    Public TITLE As String
    Public PONP As String
    Public DAT1 As String
    Public DAT2 As String
    Public DAT3 As String
    Public DAT4 As String
    Public DAT5 As String
    Public DAT6 As String
    Public DAT7 As String
    Public DAT8 As String
    Public DAT9 As String
    Public DAT10 As String
    Public DAT11 As String
    Public DAT12 As String
    Public DAT13 As String
    Public DAT14 As String
    Public DAT15 As String
    Public DAT16 As String
    Public DAT17 As String
    Public DAT18 As String
    Public DAT19 As String
    Public DAT20 As String
    Public DAT21 As String
    Public DAT101 As String
    Public DAT102 As String
    Public DAT103 As String
    Public DAT104 As String
    Public DAT105 As String
    Public DATCOS As String
    Public DATSIN As String
    Public DATTAN As String
    ''' <summary>
    ''' Has 1201 lines, indexes 0 to 1200, fewer than the 1801 slots of PTEXT.
    ''' </summary>
    Public PrintLines(1200) As String
    ''' <summary>
    ''' Has 3 strings, indexes 0 to 2.
    ''' </summary>
    Public SENT(2) As String
    Public PTEXT(1800) As String
    ''' <summary>
    ''' TAB has 801 strings and TBOX below has 101, all Nothing until assigned.
    ''' </summary>
    Public TAB(800) As String
    Public TBOX(100) As String
    ''' <summary>
    ''' Has 11 strings, indexes 0 to 10.
    ''' </summary>
    Public KEY_(10) As String
    ''' <summary>
    ''' Has 41 Integer counts, indexes 0 to 40, all 0 until set.
    ''' </summary>
    Public PageCount(40) As Integer
    Public GRAPPATH37 As String
    Public GRAPPATH38 As String
    Public GRAPPATH39 As String
    Public GRAPPATH40 As String
    Public GRAPPATH41 As String
    Public GRAPPATH42 As String
    Public GRAPPATH43 As String
    Public ANS1 As String
    Public ANS2 As String
    Public ANS3 As String
    Public ANS4 As String
    Public ANS5 As String
    Public ANS6 As String
    Public ANS7 As String
    Public ANS8 As String
    Public ANS9 As String
    Public ANS10 As String
    Public ANS11 As String
    Public ANS12 As String
    Public ANS13 As String
    Public ANS14 As String
    Public ANS15 As String
    Public ANS16 As String
    Public ANS17 As String
    Public ANS18 As String
    Public ANS19 As String
    Public ANS20 As String
    Public PNAME As String
    Public GRAPPATH1 As String
    Public GRAPPATH2 As String
    Public GRAPPATH3 As String
    Public GRAPPATH4 As String
    Public GRAPPATH5 As String
    Public GRAPPATH6 As String
    Public GRAPPATH7 As String
    Public GRAPPATH8 As String
    Public GRAPPATH9 As String
    Public GRAPPATH10 As String
    Public GRAPPATH11 As String
    Public GRAPPATH12 As String
    Public GRAPPATH32 As String
    Public GRAPPATH33 As String
    Public BSE1 As String
    Public BSE2 As String
    Public BSE3 As String
    Public BSE4 As String
    Public BSE5 As String
    Public BSE6 As String
    Public BSE7 As String
    Public BSE8 As String
    Public BSE9 As String
    Public BSE10 As String
    Public BSE11 As String
    Public BSE12 As String
    Public BSE13 As String
    Public BSE14 As String
    Public BSE15 As String
    Public BSE16 As String
    Public BSE17 As String
    Public bSE18 As String
    Public BSE19 As String
    Public BSE20 As String
    Public GRAPPATH As String
    Public OS1 As String
    Public OS2 As String
    Public GRAPPATH13 As String
    Public GRAPPATH14 As String
    Public GRAPPATH15 As String
    Public GRAPPATH16 As String
    Public GRAPPATH17 As String
    Public GRAPPATH18 As String
    Public GRAPPATH19 As String
    Public GRAPPATH20 As String
    Public GRAPPATH21 As String
    Public GRAPPATH22 As String
    Public GRAPPATH23 As String
    Public GRAPPATH34 As String
    Public TBNO As String
    Public TBNOX As String
    Public TBNOY As String
    Public filename As String
    Public DirName As String
    Public NEWorOLD As String
    Public ComName As String
    Public FilenameDir As String
    Public FilenameDir1 As String
    Public FilenameDir2 As String
    Public GRAPPATHL As String
    Public GRAPPATHR As String
    Public GRAPPATH24 As String
    Public GRAPPATH25 As String
    Public GRAPPATH26 As String
    Public GRAPPATH27 As String
    Public GRAPPATH28 As String
    Public GRAPPATH29 As String
    Public GRAPPATH30 As String
    Public GRAPPATH31 As String
    Public GRAPPATH35 As String
    Public GRAPPATH36 As String
    Public VIEWS As String
    Public Todaysdate01 As String
    Public Todaysdate02 As String
    Public DateTimeStrX00001 As String
    Public DateTimeStrY00001 As String
    Public StartDate As String
    Public DateEnd As String
    Public OsVersion As String
    ''' <summary>
    ''' A Char holds exactly one character, so assigning a longer string keeps only its first
    ''' character if implicit conversion is allowed.
    ''' </summary>
    Public Drive As Char
    Public CurDrive As Char
    Public Folder As String
    Public CurFolder As String
    Public APPATH As String
    Public HELPPATH As String
    Public savefile As String
    Public prifile As String
    Public printers As String
    Public pStrings As String
    Public xprfile As String
    Public xprprifile As String
    Public DaysFor As String
    Public UserID As String
    Public KEY001 As String
    Public PW As String
    Public KARIPW As String
    Public Username As String
    Public Password As String
    Public EndDate2 As String
    Public HPIC As Integer
    Public WPIC As Integer
    Public SEIKIPW As String
    ''' <summary>
    ''' UserKeyOn, ErrorNo000 and CHECK1 read False until some code assigns them.
    ''' </summary>
    Public UserKeyOn As Boolean
    Public ErrorNo000 As Boolean
    Public CHECK1 As Boolean
    Public EndDate As String
    Public s As String
    Public A000 As String
    Public A001 As String
    Public A002 As String
    Public A003 As String
    Public A004 As String
    Public A005 As String
    Public A006 As String
    Public A007 As String
    Public A008 As String
    Public A009 As String
    Public A010 As String
    Public A011 As String
    Public A012 As String
    Public A013 As String
    Public A014 As String
    Public A015 As String
    Public A016 As String
    Public A017 As String
    Public A018 As String
    Public A019 As String
    Public A020 As String
    Public A021 As String
    ''' <summary>
    ''' The field order and sizes must match the record GetVersionExA fills in: five 4-byte Integers
    ''' followed by a 128-character buffer. Reordering or resizing a field shifts the layout and
    ''' corrupts the values read back.
    ''' </summary>
    Private Structure OSVERSIONINFO
        Dim dwOSVersionInfoSize As Integer
        Dim dwMajorVersion As Integer
        Dim dwMinorVersion As Integer
        Dim dwBuildNumber As Integer
        Dim dwPlatformId As Integer
        ''' <summary>
        ''' ByValTStr with SizeConst 128 marshals the string as an inline 128-character buffer
        ''' rather than a pointer. VBFixedString gives the same fixed length when the structure goes
        ''' through VB file I/O.
        ''' </summary>
        <VBFixedString(128), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=128)> Dim szCSDVersion As String
    End Structure
    ''' <summary>
    ''' A Declare with no Ansi, Unicode or Auto modifier uses Ansi marshalling, so each buffer
    ''' character is one byte, matching the A entry point. ByRef lets the API write into the
    ''' caller's structure.
    ''' </summary>
    Private Declare Function GetVersionExA Lib "kernel32" (ByRef lpVersionInformation As OSVERSIONINFO) As Short
    ''' <summary>
    ''' Clears a version record, sets its size field, calls GetVersionExA to fill it, and returns
    ''' the szCSDVersion text. If that text is empty, it returns a fixed message instead.
    ''' </summary>
    Public Function GetServicePack() As String
        Dim OSInfo As OSVERSIONINFO
        ' Assigning Nothing to a structure resets every field, so the Integers become 0 and
        ' szCSDVersion becomes Nothing before the call.
        OSInfo = Nothing
        ' 148 bytes is the whole record under Ansi marshalling: 5 Integers at 4 bytes each give
        ' 20, plus 128 one-byte characters.
        OSInfo.dwOSVersionInfoSize = 148
        ' The Short result is discarded, so the branch below depends only on what ended up in
        ' szCSDVersion.
        GetVersionExA(OSInfo) 'No error checking
        ' Len returns 0 for both Nothing and an empty string, so either case selects the fixed
        ' message.
        If Len(OSInfo.szCSDVersion) = 0 Then
            GetServicePack = "No Service Pack Installed"
        Else
            GetServicePack = OSInfo.szCSDVersion
        End If
    End Function
    ''' <summary>
    ''' Has 221 entries, indexes 0 to 220, the largest Double table here after RecordTable.
    ''' </summary>
    Public VxsLoTable(220) As Double
    ''' <summary>
    ''' TTable, ETable, YTable and GTable share the bound 50, giving 51 entries each.
    ''' </summary>
    Public TTable(50) As Double                    '送水量
    Public ETable(50) As Double                    '対象物の比重
    Public YTable(50) As Double                    '粒子の沈降速度
    Public GTable(50) As Double                    '重力の加速度
    Public DIR00001 As String
    Public LR As Double
    Public YR As Double
    ''' <summary>
    ''' DAYS is a Double, so it can hold fractional days.
    ''' </summary>
    Public DAYS As Double          '標準通水期間
    Public DefaultSettingX As Integer
    Public DefaultSettingY As Integer
    ''' <summary>
    ''' OSvb is an Integer, separate from the string OsVersion declared above.
    ''' </summary>
    Public OSvb As Integer
    Public SavefileName001 As String
    Public SAVEINI As String
    Public CreateAndLastWritetime As Boolean
    ''' <summary>
    ''' XXX through PLUSZERO and Dec are Integer, so any fractional scale or offset assigned to them
    ''' is rounded when converted.
    ''' </summary>
    Public XXX As Integer                         'Ｘ軸
    Public YYY As Integer                         'Ｙ軸
    Public SCAL As Integer                        '総合目盛係数
    Public XSCAL As Integer                       'Ｘ軸目盛係数
    Public YSCAL As Integer                       'Ｙ軸目盛係数
    Public XYPLUS As Integer                      'Ｘ・Ｙ軸最大値から加える値
    Public SCALPLUS As Integer                    'スケールをどれくらい加えるか
    Public YAM As Integer
    Public PLUSZERO As Integer                    '振幅-1個分をどれくらいプラスするか
    Public Dec As Integer                         '小数点桁数
    Public RowNo As Integer
    ''' <summary>
    ''' VXAX and VXAY are Doubles, unlike the Integer axis settings above, so they keep fractional
    ''' values.
    ''' </summary>
    Public VXAX As Double                         '一次傾き
    Public VXAY As Double                         '定数
    ''' <summary>
    ''' These two Integers start at 0, so any division by them before assignment raises
    ''' DivideByZeroException.
    ''' </summary>
    Public PictureSizeX As Integer                '表示時ピクチャーサイズ(横)(カスタム印刷用)
    Public PictureSizeY As Integer                '表示時ピクチャーサイズ(縦)(カスタム印刷用)
    Public PrintX As Integer
    Public PrintY As Integer
    Public GraphicOn As Boolean                   '印刷時にグラフを描くか否か(TRUE:描く,FALSE:描かない)
    Public NextPage As Boolean                    '印刷時に改頁する場合には,NextPageをTRUEとする
    Public GraphicDefault As Boolean              '追加作図を追加する or しない問題
    Public ExcelDefault As Boolean                'EXCEL入力シートを開く時と閉じる時を検知
    ''' <summary>
    ''' Every MFO flag, along with PMFO4 and MKFO4, reads False until some code sets it.
    ''' </summary>
    Public MFO2 As Boolean
    Public MFO3 As Boolean
    Public MFO3A As Boolean
    Public MFO4 As Boolean
    Public MFO41 As Boolean
    Public PMFO4 As Boolean
    Public MKFO4 As Boolean
    Public MFO5 As Boolean
    Public MFO6 As Boolean
    Public MFO6A As Boolean
    Public MFO7 As Boolean
    Public MFO7A As Boolean
    Public MFO7B As Boolean
    Public MFO8 As Boolean
    Public MFO8A As Boolean
    Public MFO9 As Boolean
    Public MFO9D As Boolean
    Public MFO9A As Boolean
    Public MFO9B As Boolean
    Public MFO9C As Boolean
    ''' <summary>
    ''' D_T through R33_T are Booleans that all start False.
    ''' </summary>
    Public D_T As Boolean
    Public A_T As Boolean
    Public U_T As Boolean
    Public C_T As Boolean
    Public Q_T As Boolean
    Public T_T As Boolean
    Public K_T As Boolean
    Public Q11_T As Boolean
    Public L11_T As Boolean
    Public L22_T As Boolean
    Public R33_T As Boolean
    ''' <summary>
    ''' This counter is a Double rather than an Integer, so using it as an array index requires a
    ''' conversion, which rounds halves to even.
    ''' </summary>
    Public TextNo_001 As Double
End Module
