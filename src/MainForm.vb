' Drives a search form over order and packing records in MySQL. Combo boxes pick a model, type and
' color or a component, and their indexes become numbers looked up in the product or component
' table to get item codes. Those codes then filter a join of the order table with the packing
' table. Results go into one DataGridView whose layout, set by dgv_Setting or PackingColumns, also
' sets the pack_use and csv_Type flags that Save_CSV reads to choose a CSV format. Query text
' passes between methods through shared fields such as where_text and DBCMD, and every query
' result is read from sqlDataQuery as a flat run of values cut into rows of a fixed column count.
' The delete actions read back the rows of the last search, so they depend on the grid still
' holding that search's layout.
Imports MySql.Data.MySqlClient

Public Class MainForm
    ''' <summary>
    ''' Fully qualified database-dot-table names, spliced straight into SQL text. Every query in
    ''' this form names its tables through order_db, sales_db, PData_table or CData_table.
    ''' </summary>
    Dim order_table As String = "telranorOrderDB.telranorOrderTbl"
    Dim sales_table As String = "telranorTesterDB.telranorSalesPackingTbl"
    Dim order_test As String = " telranorOrderTestDB.telranorOrderTbl"
    Dim sales_test As String = "telranorTesterServerDB.telranorSalesPackingTbl"

    Dim PData_table As String = "telranorTesterDB.telranorProdList"
    Dim CData_table As String = "telranorTesterDB.telranorComponentTbl"
    ''' <summary>
    ''' order_db and sales_db name the tables for every order and packing query and update, so
    ''' repointing these two moves all searches, exports and deletions at once.
    ''' </summary>
    Dim order_db As String = order_table '- Order_DB 기본 전역 변수
    Dim sales_db As String = sales_table '- Sales_DB 기본 전역 변수

    ''' <summary>
    ''' One slot per grid column, in DgvColNameList order.
    ''' </summary>
    Dim DgvColName(DgvColNameList.MAXCol - 1) As String
    ''' <summary>
    ''' Model names for cboModel, indexed by State1_list. Because that enum starts at 1, slot 0
    ''' stays empty and cboModel's index i holds State1_select(i + 1).
    ''' </summary>
    Dim State1_select(8) As String
    ''' <summary>
    ''' Type names for PRO, LUX and ALPHA, indexed by State2_Type. The position chosen in cboType is
    ''' sent as TypeNum.
    ''' </summary>
    Dim SteDual_Select(3) As String
    ''' <summary>
    ''' MAXIMUM types. Position 0 or 1 is sent as TypeNum, and position 0 also decides which color
    ''' set cboType_SelectedIndexChanged offers.
    ''' </summary>
    Dim SteMAX_Select(1) As String
    ''' <summary>
    ''' ALTO and Effect each offer a single type, so the TypeNum sent for them is always 0.
    ''' </summary>
    Dim SteALTO_Select(0) As String
    Dim SteEffect_Select(0) As String
    ''' <summary>
    ''' Slots follow State2_Prod positions. The combo index of an entry is sent as ProdCode, so an
    ''' entry must stay at its slot.
    ''' </summary>
    Dim steProd_Select(State2_Prod.MAXEnum - 1) As String

    ''' <summary>
    ''' Color_Select and Color_Num are parallel arrays indexed by State3_Color. The first holds the
    ''' name shown in cboColor, the second the ColorNum sent to the product table. The numbers do
    ''' not follow the slots: Mint is slot 4 but ColorNum 7, and Yellow is slot 7 but ColorNum 5.
    ''' </summary>
    Dim Color_Select(7) As String
    Dim Color_Num(7) As Short

    ''' <summary>
    ''' These are the Color_Select slots offered for MAXIMUM types other than SET_V1.
    ''' </summary>
    Dim ColorV2_Num(2) As Short
    ''' <summary>
    ''' The only Color_Select slot offered for ALTO.
    ''' </summary>
    Dim ColorAL_Num(0) As Short

    ''' <summary>
    ''' Indexed by SerialList. Each entry is a column name followed by " = ", the start of an
    ''' equality test.
    ''' </summary>
    Dim SerialColName(9) As String

    ''' <summary>
    ''' Shared working state. where_text carries a comma-separated item code list from State_arrange
    ''' or State_Arrange_Prod into where_create, which replaces it with the finished query. DBCMD
    ''' holds the SQL last built by several methods, so each one assigns it before use.
    ''' </summary>
    Dim where_text, NoteStr, DBCMD, SerialStr As String
    ''' <summary>
    ''' where_txt is the condition built by btnOneSearch_Click, and SearchCode is the txbPack text
    ''' read at the start of that handler. NowToday is today's date as yyyy-MM-dd, set once in
    ''' MainForm_Load.
    ''' </summary>
    Dim where_txt, SearchCode, NowToday As String
    ''' <summary>
    ''' pack_use and csv_Type record which grid layout is showing, so Save_CSV writes a matching
    ''' header. pack_use True means the packing layout; otherwise csv_Type picks the 15-column
    ''' (True) or 16-column (False) order layout.
    ''' </summary>
    Dim pack_use As Boolean = False
    Dim csv_Type As Boolean = False

    ''' <summary>
    ''' Column order of the packing grid. PackingData and btnpackDay select fields in this same
    ''' order, and Save_CSV writes its packing header in this order. A column added here must go at
    ''' the same position in both SELECT lists, in Veriable_Set and in that header. MAXCol is the
    ''' column count, not a column.
    ''' </summary>
    Private Enum DgvColNameList
        PackingNum
        PackingDate
        SetSerial
        SetCount
        Mask5
        Mask10
        Hairband
        Gel
        MiniGel
        Ample
        Cream
        Umb
        Fen
        Charger
        Cable
        Toner
        NonCase
        ProBlackCase
        ProBeigeCase
        ProRedCase
        ProPinkCase
        MaxBlackCase
        MaxAprCase
        MaxMintCase
        MaxBeigeCase
        MaxPurpleCase
        MaxSnakeCase
        MaxSafBKCase
        MaxSafPpCase
        MaxYellowCase
        DustBag
        SoothingGel
        BOX0
        BOX1
        BOX2
        BOX3
        BOX4
        BOX5
        BOX6
        ShopBag
        CosShopBag
        KollagenOne
        KollagenSet
        KollagenOnePp
        KollagenSetPp
        CleanWater
        TonerPad
        Hologram1
        Hologram3
        Hologram5
        Kollagen_Pe1
        Kollagen_Pe3
        Kollagen_Pe5
        ATCircleCase
        APSquareCase
        MaxPeachCase
        MassageSoothing
        Case_MAX_SMint
        MeshPouch
        FirmingAmp
        HyaluronicAmp
        nightshot
        morningshot
        casemaxwoodi
        Elicolltoner
        Elicollamp
        Elicollcream
        Elihyaltoner
        Elihyalamp
        Elihyalcream
        Dayshot
        Beautyshopbag
        Gummy
        Stickjelly
        Newyearbag
        Emsbelt
        Beltbag
        Dayshot2
        Etc
        ProFaceNum
        ProFaceCount
        ProEyeNum
        ProEyeCount
        ProBodyNum
        ProBodyCount
        LuxFaceNum
        LuxFaceCount
        LuxEyeNum
        LuxEyeCount
        LuxBodyNum
        LuxBodyCount
        MaximumNum
        MaximumCount
        AlphaSetNum
        AlphaSetCount
        AlphaFaceNum
        AlphaFaceCount
        AlphaEyeNum
        AlphaEyeCount
        AlphaBodyNum
        AlphaBodyCount
        AltoNum
        AltoCount
        EffectNum
        EffectCount
        Weight
        MAXCol
    End Enum

    ''' <summary>
    ''' Compared with cboSearch.SelectedIndex, so the members follow that combo's item order.
    ''' btnOneSearch_Click sends every member below Packing_Only to the joined query.
    ''' </summary>
    Private Enum SearchList
        Customer
        OrderCode
        Packing_Inv
        Packing_Only
    End Enum

    ''' <summary>
    ''' Positions into SerialColName.
    ''' </summary>
    Private Enum SerialList
        DUALSet
        PROFace
        PROEye
        PROBody
        LUXFace
        LUXEye
        LUXBody
        MAXIMUM
        ALTO
        Effect
    End Enum
    ''' <summary>
    ''' Starts at 1, so a cboModel index plus 1 gives the member, and State_arrange sends that value
    ''' as ModelNum. For example, MAXIMUM is the third item (index 2) and goes out as ModelNum 3.
    ''' </summary>
    Private Enum State1_list
        PRO = 1
        LUX
        MAXIMUM
        ALPHA
        ALTO
        Effect
        Prod
        FULL
    End Enum

    ''' <summary>
    ''' Positions here are the steProd_Select slots and the ProdCode values sent by
    ''' State_Arrange_Prod. The order differs from DgvColNameList (DustBag, for one, sits after
    ''' CosShopbag here), so a position in this enum is not a grid column. MAXEnum is the count.
    ''' </summary>
    Private Enum State2_Prod
        Mask5
        Mask10
        HairBand
        Gel
        MiniGel
        Ampoule
        Cream
        Umberlla
        Fen
        Charger
        Cable
        Toner
        PROBlackCase
        PROBeigeCase
        PRORedCase
        PROPinkCase
        MAXBlackCase
        MAXAprCase
        MAXMintCase
        MAXBeigeCase
        SoothingGel
        Carton0
        Carton1
        Carton2
        Carton3
        Carton4
        Carton5
        Carton6
        Shopbag
        CosShopbag
        DustBag
        MAXPurpleCase
        PROSnakeBlackCase
        Kollagen
        KollagenSet
        Kollagen_P
        KollagenSet_P
        CleansingWater
        TonerPad
        MAXSafBKCase
        Hologram_1
        Hologram_3
        Hologram_5
        MAXSafPpCase
        MaxYellowCase
        Kollagen_Pe1
        Kollagen_Pe3
        Kollagen_Pe5
        ATCircleCase
        APSquareCase
        MaxPeachCase
        MassageSoothing
        Case_Max_SMint
        MeshPouch
        FirmingAmp
        HyaluronicAmp
        nightshot
        morningshot
        casemaxwoodi
        Elicolltoner
        Elicollamp
        Elicollcream
        Elihyaltoner
        Elihyalamp
        Elihyalcream
        Dayshot
        Beautyshopbag
        Gummy
        Stickjelly
        Newyearbag
        Emsbelt
        Beltbag
        Dayshot2
        MAXEnum
    End Enum

    ''' <summary>
    ''' Positions of SteDual_Select and the TypeNum sent for PRO, LUX and ALPHA. SET_V1, at 0, also
    ''' matches MAXIMUM's V1, which gets the wider color set.
    ''' </summary>
    Private Enum State2_Type
        SET_V1
        FACE_V2
        EYE
        BODY
    End Enum

    ''' <summary>
    ''' Slots of Color_Select and Color_Num. The value sent to the database comes from Color_Num,
    ''' not from these positions.
    ''' </summary>
    Private Enum State3_Color
        White
        black
        Pink_V2MAX
        Black_Black
        Mint
        Purple
        Black_Gold
        Yellow
    End Enum

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "WELNODEX SalePacking Search Data Ver 1.1.1"
        ' Must run before cbo_Release, which copies names out of State1_select into cboModel.
        Veriable_Set()
        cbo_Release()
        ' Computed once, in the yyyy-MM-dd form the SQL date comparisons use. btnToday_Click and
        ' btnStateData_Click keep using this value for as long as the form stays open.
        NowToday = Format(Now(), "yyyy-MM-dd")
        ' Both labels start at today. The range searches read these labels as the inclusive bounds
        ' of their BETWEEN.
        lbStDate.Text = NowToday
        lbEnDate.Text = NowToday
    End Sub
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' End stops the whole process at once, closing every form.
        If MsgBox("프로그램을 종료하시겠습니까?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = vbYes Then
            End
        End If
    End Sub

    ''' <summary>
    ''' Disposing the main form also ends the process.
    ''' </summary>
    Private Sub MainForm_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        End
    End Sub

    ''' <summary>
    ''' Refills cboModel from State1_select in State1_list order, PRO to FULL, so each item's index
    ''' is its enum value minus 1. The placeholder text shows while no item is selected.
    ''' </summary>
    Private Sub cbo_Release()
        cboModel.Items.Clear()
        cboModel.SelectedIndex = -1
        cboModel.Text = "선택"
        For i = State1_list.PRO To State1_list.FULL
            cboModel.Items.Add(State1_select(i))
        Next
    End Sub
    ''' <summary>
    ''' Fills every lookup array used by the combos, the serial columns and the packing grid
    ''' headings. Each slot is addressed by its enum member, so the arrays stay aligned with the
    ''' enums whatever order the lines here are in.
    ''' </summary>
    Private Sub Veriable_Set()
        State1_select(State1_list.PRO) = "PRO"
        State1_select(State1_list.LUX) = "LUX"
        State1_select(State1_list.MAXIMUM) = "MAXIMUM"
        State1_select(State1_list.ALPHA) = "ALPHA"
        State1_select(State1_list.ALTO) = "ALTO"
        State1_select(State1_list.Effect) = "Effect"
        State1_select(State1_list.Prod) = "구성품"
        State1_select(State1_list.FULL) = "전체"

        SteDual_Select(State2_Type.SET_V1) = "SET"
        SteDual_Select(State2_Type.FACE_V2) = "FACE"
        SteDual_Select(State2_Type.EYE) = "EYE"
        SteDual_Select(State2_Type.BODY) = "BODY"

        SteMAX_Select(0) = "V1"
        SteMAX_Select(1) = "V2"

        SteALTO_Select(0) = "SET"

        SteEffect_Select(0) = "SET"

        Color_Select(State3_Color.White) = "White"
        Color_Select(State3_Color.black) = "Black"
        Color_Select(State3_Color.Pink_V2MAX) = "Pink"
        Color_Select(State3_Color.Black_Black) = "Black_Black"
        Color_Select(State3_Color.Mint) = "Mint"
        Color_Select(State3_Color.Purple) = "Purple"
        Color_Select(State3_Color.Black_Gold) = "Black_Gold"
        Color_Select(State3_Color.Yellow) = "YELLOW"

        ' Numbers sent as ColorNum by State_arrange. 2 and 6 are not assigned to any slot.
        Color_Num(State3_Color.White) = 0
        Color_Num(State3_Color.black) = 1
        Color_Num(State3_Color.Pink_V2MAX) = 3
        Color_Num(State3_Color.Black_Black) = 4
        Color_Num(State3_Color.Yellow) = 5
        Color_Num(State3_Color.Mint) = 7
        Color_Num(State3_Color.Purple) = 8
        Color_Num(State3_Color.Black_Gold) = 9
        ' ColorV2_Num and ColorAL_Num hold State3_Color slots, not ColorNum values: White, Purple
        ' and Black_Gold are slots 0, 5 and 6.
        ColorV2_Num(0) = State3_Color.White
        ColorV2_Num(1) = State3_Color.Purple
        ColorV2_Num(2) = State3_Color.Black_Gold
        ColorAL_Num(0) = State3_Color.White

        ' Every State2_Prod slot from 0 to MAXEnum - 1 needs a name here.
        ' cboModel_SelectedIndexChanged adds all of them to cboType, and ComboBox.Items.Add throws
        ' on Nothing.
        steProd_Select(State2_Prod.Mask5) = "아쿠아 마스크"
        steProd_Select(State2_Prod.Mask10) = "리프팅 마스크"
        steProd_Select(State2_Prod.HairBand) = "헤어밴드"
        steProd_Select(State2_Prod.Gel) = "블루밍 젤"
        steProd_Select(State2_Prod.MiniGel) = "휴대용 젤"
        steProd_Select(State2_Prod.Ampoule) = "앰플"
        steProd_Select(State2_Prod.Cream) = "크림"
        steProd_Select(State2_Prod.Umberlla) = "우산"
        steProd_Select(State2_Prod.Fen) = "손풍기"
        steProd_Select(State2_Prod.Charger) = "충전기"
        steProd_Select(State2_Prod.Cable) = "충전 케이블"
        steProd_Select(State2_Prod.Toner) = "토너"
        steProd_Select(State2_Prod.PROBlackCase) = "PRO_Black 케이스"
        steProd_Select(State2_Prod.PROBeigeCase) = "PRO_Beige 케이스"
        steProd_Select(State2_Prod.PRORedCase) = "PRO_Red 케이스"
        steProd_Select(State2_Prod.PROPinkCase) = "PRO PINK 케이스"
        steProd_Select(State2_Prod.MAXBlackCase) = "MAXIMUM_Black 케이스"
        steProd_Select(State2_Prod.MAXAprCase) = "MAXIMUM_Apricot 케이스"
        steProd_Select(State2_Prod.MAXMintCase) = "MAXIMUM_Mint 케이스"
        steProd_Select(State2_Prod.MAXBeigeCase) = "MAXIMUM_Beige 케이스"
        steProd_Select(State2_Prod.MAXPurpleCase) = "MAXIMUM_Purple 케이스"
        steProd_Select(State2_Prod.PROSnakeBlackCase) = "PRO_Snake_Black 케이스"
        steProd_Select(State2_Prod.MAXSafBKCase) = "PRO_Saffiano_Black 케이스"
        steProd_Select(State2_Prod.DustBag) = "더스트백"
        steProd_Select(State2_Prod.SoothingGel) = "수딩 젤"

        steProd_Select(State2_Prod.Carton0) = "0호 박스"
        steProd_Select(State2_Prod.Carton1) = "1호 박스"
        steProd_Select(State2_Prod.Carton2) = "2호 박스"
        steProd_Select(State2_Prod.Carton3) = "3호 박스"
        steProd_Select(State2_Prod.Carton4) = "4호 박스"
        steProd_Select(State2_Prod.Carton5) = "5호 박스"
        steProd_Select(State2_Prod.Carton6) = "6호 박스"
        steProd_Select(State2_Prod.Shopbag) = "쇼핑백"
        steProd_Select(State2_Prod.CosShopbag) = "코스메틱 쇼핑백"
        steProd_Select(State2_Prod.Kollagen) = "콜라겐 젤(단품)"
        steProd_Select(State2_Prod.KollagenSet) = "콜라겐 젤(세트)"
        steProd_Select(State2_Prod.Kollagen_P) = "콜라겐 젤 퍼플(단품)"
        steProd_Select(State2_Prod.KollagenSet_P) = "콜라겐 젤 퍼플(세트)"
        steProd_Select(State2_Prod.CleansingWater) = "클렌징 워터"
        steProd_Select(State2_Prod.TonerPad) = "토너 패드"
        steProd_Select(State2_Prod.Hologram_1) = "홀로그램 젤(1 EA)"
        steProd_Select(State2_Prod.Hologram_3) = "홀로그램 젤(3 EA)"
        steProd_Select(State2_Prod.Hologram_5) = "홀로그램 젤(5 EA)"
        steProd_Select(State2_Prod.MAXSafPpCase) = "MAX_Saffiano_Purple 케이스"
        steProd_Select(State2_Prod.MaxYellowCase) = "MAX_Yellow 케이스"
        steProd_Select(State2_Prod.Kollagen_Pe1) = "콜라겐 젤 피치(1 EA)"
        steProd_Select(State2_Prod.Kollagen_Pe3) = "콜라겐 젤 피치(3 EA)"
        steProd_Select(State2_Prod.Kollagen_Pe5) = "콜라겐 젤 피치(5 EA)"
        steProd_Select(State2_Prod.ATCircleCase) = "ALTO 원형 케이스"
        steProd_Select(State2_Prod.APSquareCase) = "ALPHA 사각 케이스"
        steProd_Select(State2_Prod.MaxPeachCase) = "MAXIMUM_Peach 케이스"
        steProd_Select(State2_Prod.MassageSoothing) = "마사지 수딩젤"
        steProd_Select(State2_Prod.Case_Max_SMint) = "MAXIMUM_ShineMint 케이스"
        steProd_Select(State2_Prod.MeshPouch) = "매쉬 파우치"
        steProd_Select(State2_Prod.FirmingAmp) = "탄력앰플"
        steProd_Select(State2_Prod.HyaluronicAmp) = "하이알앰플"
        steProd_Select(State2_Prod.nightshot) = "나이트샷"
        steProd_Select(State2_Prod.morningshot) = "모닝샷"
        steProd_Select(State2_Prod.casemaxwoodi) = "맥시멈 우디 가죽케이스"
        steProd_Select(State2_Prod.Elicolltoner) = "엘릭시르 콜라겐 토너"
        steProd_Select(State2_Prod.Elicollamp) = "엘릭시르 콜라겐 앰플"
        steProd_Select(State2_Prod.Elicollcream) = "엘릭시르 콜라겐 크림"
        steProd_Select(State2_Prod.Elihyaltoner) = "엘릭시르 하이알 토너"
        steProd_Select(State2_Prod.Elihyalamp) = "엘릭시르 하이알 앰플"
        steProd_Select(State2_Prod.Elihyalcream) = "엘릭시르 하이알 크림"
        steProd_Select(State2_Prod.Dayshot) = "데이샷 14 KIT"
        steProd_Select(State2_Prod.Gummy) = "구미 젤리"
        steProd_Select(State2_Prod.Beautyshopbag) = "뷰티루틴 쇼핑백"
        steProd_Select(State2_Prod.Stickjelly) = "스틱 젤리"
        steProd_Select(State2_Prod.Newyearbag) = "신년쇼핑백"
        steProd_Select(State2_Prod.Emsbelt) = " EMS 벨트"
        steProd_Select(State2_Prod.Beltbag) = "핏업벨트 쇼핑백"
        steProd_Select(State2_Prod.Dayshot2) = "데이샷(14개입) 6개"

        SerialColName(SerialList.DUALSet) = "Main_Product_SN = "
        SerialColName(SerialList.PROFace) = "Pro_Face_Serial = "
        SerialColName(SerialList.PROEye) = "Pro_Eye_Serial = "
        SerialColName(SerialList.PROBody) = "Pro_Body_Serial = "
        SerialColName(SerialList.LUXFace) = "Lux_Face_Serial = "
        SerialColName(SerialList.LUXEye) = "Lux_Eye_Serial = "
        SerialColName(SerialList.LUXBody) = "Lux_Body_Serial = "
        SerialColName(SerialList.MAXIMUM) = "MAXIMUM_SN = "
        SerialColName(SerialList.ALTO) = "Alto_Serial = "
        SerialColName(SerialList.Effect) = "Effect_Serial = "

        ' PackingColumns copies every slot below MAXCol into a column heading, so each
        ' DgvColNameList member must be set here.
        DgvColName(DgvColNameList.PackingNum) = "패킹번호"
        DgvColName(DgvColNameList.PackingDate) = "패킹날짜"
        DgvColName(DgvColNameList.SetSerial) = "세트_Serial"
        DgvColName(DgvColNameList.SetCount) = "세트 수량"
        DgvColName(DgvColNameList.Mask5) = "아쿠아 마스크"
        DgvColName(DgvColNameList.Mask10) = "리프팅 마스크"
        DgvColName(DgvColNameList.Hairband) = "헤어밴드"
        DgvColName(DgvColNameList.Gel) = "블루밍 젤"
        DgvColName(DgvColNameList.MiniGel) = "미니젤"
        DgvColName(DgvColNameList.Ample) = "앰플"
        DgvColName(DgvColNameList.Cream) = "크림"
        DgvColName(DgvColNameList.Umb) = "우산"
        DgvColName(DgvColNameList.Fen) = "손풍기"
        DgvColName(DgvColNameList.Charger) = "충전기"
        DgvColName(DgvColNameList.Cable) = "케이블"
        DgvColName(DgvColNameList.Toner) = "토너"
        DgvColName(DgvColNameList.NonCase) = "케이스"
        DgvColName(DgvColNameList.ProBlackCase) = "PRO_Black 케이스"
        DgvColName(DgvColNameList.ProBeigeCase) = "PRO_Beige 케이스"
        DgvColName(DgvColNameList.ProRedCase) = "PRO_Red 케이스"
        DgvColName(DgvColNameList.ProPinkCase) = "PRO_Pink 케이스"
        DgvColName(DgvColNameList.MaxBlackCase) = "MAX_Black 케이스"
        DgvColName(DgvColNameList.MaxAprCase) = "MAX_Apr 케이스"
        DgvColName(DgvColNameList.MaxMintCase) = "MAX_Mint 케이스"
        DgvColName(DgvColNameList.MaxBeigeCase) = "MAX_Beige 케이스"
        DgvColName(DgvColNameList.MaxPurpleCase) = "MAX_Purple 케이스"
        DgvColName(DgvColNameList.MaxSnakeCase) = "MAX_뱀피 케이스"
        DgvColName(DgvColNameList.MaxSafBKCase) = "MAX_Black 사피아노 케이스"
        DgvColName(DgvColNameList.MaxSafPpCase) = "MAX_Purple 사피아노 케이스"
        DgvColName(DgvColNameList.MaxYellowCase) = "MAX_Yellow 케이스"
        DgvColName(DgvColNameList.DustBag) = "더스트백"
        DgvColName(DgvColNameList.SoothingGel) = "수딩젤"
        DgvColName(DgvColNameList.BOX0) = "0호 박스"
        DgvColName(DgvColNameList.BOX1) = "1호 박스"
        DgvColName(DgvColNameList.BOX2) = "2호 박스"
        DgvColName(DgvColNameList.BOX3) = "3호 박스"
        DgvColName(DgvColNameList.BOX4) = "4호 박스"
        DgvColName(DgvColNameList.BOX5) = "5호 박스"
        DgvColName(DgvColNameList.BOX6) = "6호 박스"
        DgvColName(DgvColNameList.ShopBag) = "기본쇼핑백"
        DgvColName(DgvColNameList.CosShopBag) = "코스메틱 쇼핑백"
        DgvColName(DgvColNameList.KollagenOne) = "콜라겐 젤(단품)"
        DgvColName(DgvColNameList.KollagenSet) = "콜라겐 젤(세트)"
        DgvColName(DgvColNameList.KollagenOnePp) = "Purple_콜라겐 젤(단품)"
        DgvColName(DgvColNameList.KollagenSetPp) = "Purple_콜라겐 젤(세트)"
        DgvColName(DgvColNameList.CleanWater) = "클렌징워터"
        DgvColName(DgvColNameList.TonerPad) = "토너패드"

        DgvColName(DgvColNameList.Hologram1) = "홀로그램 젤(1EA)"
        DgvColName(DgvColNameList.Hologram3) = "홀로그램 젤(3EA)"
        DgvColName(DgvColNameList.Hologram5) = "홀로그램 젤(5EA)"
        DgvColName(DgvColNameList.Kollagen_Pe1) = "콜라겐 젤 피치(1EA)"
        DgvColName(DgvColNameList.Kollagen_Pe3) = "콜라겐 젤 피치(3EA)"
        DgvColName(DgvColNameList.Kollagen_Pe5) = "콜라겐 젤 피치(5EA)"
        DgvColName(DgvColNameList.ATCircleCase) = "ALTO 원형 케이스"
        DgvColName(DgvColNameList.APSquareCase) = "ALPHA 사각 케이스"
        DgvColName(DgvColNameList.MaxPeachCase) = "MAX_Peach 케이스"
        DgvColName(DgvColNameList.MassageSoothing) = "마사지 수딩젤"
        DgvColName(DgvColNameList.Case_MAX_SMint) = "MAXIMUM_ShineMint 케이스"
        DgvColName(DgvColNameList.MeshPouch) = "매쉬 파우치"
        DgvColName(DgvColNameList.FirmingAmp) = "탄력앰플"
        DgvColName(DgvColNameList.HyaluronicAmp) = "하이알앰플"
        DgvColName(DgvColNameList.nightshot) = "나이트샷"
        DgvColName(DgvColNameList.morningshot) = "모닝샷"
        DgvColName(DgvColNameList.casemaxwoodi) = "맥시멈 우디가죽케이스"
        DgvColName(DgvColNameList.Elicolltoner) = "엘릭시르 콜라겐 토너"
        DgvColName(DgvColNameList.Elicollamp) = "엘릭시르 콜라겐 앰플"
        DgvColName(DgvColNameList.Elicollcream) = "엘릭시르 콜라겐 크림"
        DgvColName(DgvColNameList.Elihyaltoner) = "엘릭시르 하이알 토너"
        DgvColName(DgvColNameList.Elihyalamp) = "엘릭시르 하이알 앰플"
        DgvColName(DgvColNameList.Elihyalcream) = "엘릭시르 하이알 크림"
        DgvColName(DgvColNameList.Dayshot) = "데이샷 14KIT"
        DgvColName(DgvColNameList.Beautyshopbag) = "뷰티루틴 쇼핑백"
        DgvColName(DgvColNameList.Gummy) = "구미 젤리"
        DgvColName(DgvColNameList.Stickjelly) = "스틱 젤리"
        DgvColName(DgvColNameList.Newyearbag) = "신년쇼핑백"
        DgvColName(DgvColNameList.Emsbelt) = " EMS 벨트"
        DgvColName(DgvColNameList.Beltbag) = "핏업벨트 쇼핑백"
        DgvColName(DgvColNameList.Dayshot2) = "데이샷(14개입) 6개"

        ' Etc and the paired number and count headings follow the product columns, matching where
        ' those fields sit in the SELECT lists of PackingData and btnpackDay.
        DgvColName(DgvColNameList.Etc) = "기타"
        DgvColName(DgvColNameList.ProFaceNum) = "PRO_FACE 번호"
        DgvColName(DgvColNameList.ProFaceCount) = "PRO_FACE 수량"
        DgvColName(DgvColNameList.ProEyeNum) = "PRO_Eye 번호"
        DgvColName(DgvColNameList.ProEyeCount) = "PRO_Eye 수량"
        DgvColName(DgvColNameList.ProBodyNum) = "PRO_Body 번호"
        DgvColName(DgvColNameList.ProBodyCount) = "PRO_Body 수량"
        DgvColName(DgvColNameList.LuxFaceNum) = "LUX_FACE 번호"
        DgvColName(DgvColNameList.LuxFaceCount) = "LUX_FACE 수량"
        DgvColName(DgvColNameList.LuxEyeNum) = "LUX_EYE 번호"
        DgvColName(DgvColNameList.LuxEyeCount) = "LUX_EYE 수량"
        DgvColName(DgvColNameList.LuxBodyNum) = "LUX_BODY 번호"
        DgvColName(DgvColNameList.LuxBodyCount) = "LUX_BODY 수량"
        DgvColName(DgvColNameList.MaximumNum) = "MAXIMUM 번호"
        DgvColName(DgvColNameList.MaximumCount) = "MAXIMUM 수량"
        DgvColName(DgvColNameList.AlphaSetNum) = "ALPHA_SET 번호"
        DgvColName(DgvColNameList.AlphaSetCount) = "ALPHA_SET 수량"
        DgvColName(DgvColNameList.AlphaFaceNum) = "ALPHA_FACE 번호"
        DgvColName(DgvColNameList.AlphaFaceCount) = "ALPHA_FACE 수량"
        DgvColName(DgvColNameList.AlphaEyeNum) = "ALPHA_EYE 번호"
        DgvColName(DgvColNameList.AlphaEyeCount) = "ALPHA_EYE 수량"
        DgvColName(DgvColNameList.AlphaBodyNum) = "ALPHA_BODY 번호"
        DgvColName(DgvColNameList.AlphaBodyCount) = "ALPHA_BODY 수량"
        DgvColName(DgvColNameList.AltoNum) = "ALTO 번호"
        DgvColName(DgvColNameList.AltoCount) = "ALTO 수량"
        DgvColName(DgvColNameList.EffectNum) = "Effect 번호"
        DgvColName(DgvColNameList.EffectCount) = "Effect 수량"
        DgvColName(DgvColNameList.Weight) = "측정 무게"


    End Sub

    Private Sub btnDateCh_Click(sender As Object, e As EventArgs) Handles btnDateCh.Click
        ' Shown modally, so no search can start until the dialog closes.
        Today_Change.ShowDialog()
    End Sub

    ''' <summary>
    ''' Rebuilds cboType for the chosen model by comparing item text. PRO, LUX and ALPHA get the
    ''' four SteDual_Select types, MAXIMUM gets two, ALTO and Effect one each, and the component
    ''' model gets every steProd_Select name. For the full-list choice the type group is disabled.
    ''' The color group is always disabled and its selection cleared, so a color can only be picked
    ''' after a type.
    ''' </summary>
    Private Sub cboModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboModel.SelectedIndexChanged
        gbType.Enabled = True
        cboType.Items.Clear()
        cboType.SelectedIndex = -1
        cboType.Text = "선택"
        ' SelectedItem is compared as text, so these names must match the State1_select strings
        ' exactly.
        If cboModel.SelectedItem = "PRO" Or cboModel.SelectedItem = "LUX" Or cboModel.SelectedItem = "ALPHA" Then
            For i = State2_Type.SET_V1 To State2_Type.BODY
                cboType.Items.Add(SteDual_Select(i))
            Next
        ElseIf cboModel.SelectedItem = "MAXIMUM" Then
            For i = 0 To 1
                cboType.Items.Add(SteMAX_Select(i))
            Next
        ElseIf cboModel.SelectedItem = "ALTO" Then
            For i = 0 To 0
                cboType.Items.Add(SteALTO_Select(i))
            Next
        ElseIf cboModel.SelectedItem = "Effect" Then
            For i = 0 To 0
                cboType.Items.Add(SteEffect_Select(i))
            Next
        ElseIf cboModel.SelectedItem = "구성품" Then
            ' MAXEnum is the count of State2_Prod positions, which are the steProd_Select slots.
            For i = 0 To State2_Prod.MAXEnum - 1
                cboType.Items.Add(steProd_Select(i))
            Next
        Else
            ' Reached for the full-list model, which btnSearch2_Click searches by date alone, and
            ' when nothing is selected.
            gbType.Enabled = False
        End If
        ' Only the selection is reset here; cboColor's items are rebuilt when a type is chosen.
        gbColor.Enabled = False
        cboColor.SelectedIndex = -1
        cboColor.Text = "선택"
    End Sub

    ''' <summary>
    ''' Fills cboColor from the chosen model and type. PRO gets White and Black, MAXIMUM V1 gets
    ''' slots White through Black_Gold (all but Yellow), MAXIMUM V2 gets the three ColorV2_Num
    ''' slots, ALTO only White, and Effect all eight. LUX, ALPHA and the component model get no
    ''' colors and the group is disabled, so State_arrange then takes its no-color branch.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboType.SelectedIndexChanged
        gbColor.Enabled = True
        cboColor.Items.Clear()
        cboColor.SelectedIndex = -1
        cboColor.Text = "선택"

        If cboModel.SelectedItem <> "구성품" Then
            If cboModel.SelectedItem = "PRO" Then
                For i = State3_Color.White To State3_Color.black
                    cboColor.Items.Add(Color_Select(i))
                Next
            ElseIf cboModel.SelectedItem = "MAXIMUM" Then
                ' SET_V1 is 0, which is also V1's position in SteMAX_Select, so this index test
                ' picks V1 for MAXIMUM.
                If cboType.SelectedIndex = State2_Type.SET_V1 Then
                    For i = State3_Color.White To State3_Color.Black_Gold
                        cboColor.Items.Add(Color_Select(i))
                    Next
                Else
                    ' Items are the names at the slots listed in ColorV2_Num. cboColor's index
                    ' here runs 0 to 2 while the slots are 0, 5 and 6, which is why State_arrange
                    ' looks the color up by name.
                    For i = 0 To ColorV2_Num.Length - 1
                        cboColor.Items.Add(Color_Select(ColorV2_Num(i)))
                    Next
                End If
            ElseIf cboModel.SelectedItem = "ALTO" Then
                For i = 0 To 0
                    cboColor.Items.Add(Color_Select(ColorAL_Num(i)))
                Next
            ElseIf cboModel.SelectedItem = "Effect" Then
                ' Effect lists every Color_Select slot, Yellow included.
                For i = 0 To Color_Select.Length - 1
                    cboColor.Items.Add(Color_Select(i))
                Next
            Else
                gbColor.Enabled = False
            End If
        Else
            gbColor.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' In invoice-or-packing mode, checking this button switches input to the invoice box and
    ''' empties the packing box. In other modes this button stands for packing-number search: the
    ''' handler relabels lbPack and empties txbPack, and that branch runs on uncheck as well as on
    ''' check.
    ''' </summary>
    Private Sub rdbInv_CheckedChanged(sender As Object, e As EventArgs) Handles rdbInv.CheckedChanged
        If cboSearch.SelectedIndex = SearchList.Packing_Inv Then
            If rdbInv.Checked = True Then
                pnInv.Enabled = True
                pnPack.Enabled = False
                txbInv.Enabled = True
                txbPack.Enabled = False
                txbPack.Text = Nothing
                txbPack.Refresh()
            End If
        Else
            lbPack.Text = "패킹번호"
            txbPack.Text = Nothing
            btnDelProd.Text = "삭제"
            txbPack.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of rdbInv_CheckedChanged. In invoice-or-packing mode it enables the packing box and
    ''' empties the invoice box; otherwise it relabels lbPack for product-number search.
    ''' </summary>
    Private Sub rdbPack_CheckedChanged(sender As Object, e As EventArgs) Handles rdbPack.CheckedChanged
        If cboSearch.SelectedIndex = SearchList.Packing_Inv Then
            If rdbPack.Checked = True Then
                pnInv.Enabled = False
                pnPack.Enabled = True
                txbInv.Text = Nothing
                txbInv.Enabled = False
                txbPack.Enabled = True
                txbInv.Refresh()
            End If
        Else
            lbPack.Text = "제품번호"
            txbPack.Text = Nothing
            btnDelProd.Text = "삭제"
            txbPack.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Switches order-code entry between one box for a whole scanned code (checked) and the
    ''' separate date and number boxes. The box being turned off is emptied, so btnOneSearch_Click
    ''' only finds text in the active input.
    ''' </summary>
    Private Sub ckbBarcode_CheckedChanged(sender As Object, e As EventArgs) Handles ckbBarcode.CheckedChanged
        If ckbBarcode.Checked = True Then
            pnStNum.Enabled = True
            pnSteNum.Enabled = False
            txbSteNum.Text = Nothing
            txbSteDate.Text = Nothing
            txbStNum.Refresh()
            txbStNum.Focus()
        Else
            pnStNum.Enabled = False
            pnSteNum.Enabled = True
            txbSteDate.Refresh()
            txbSteNum.Refresh()
            txbStNum.Text = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Shows the panel for the chosen search mode and resets its inputs. Assigning Checked on the
    ''' radio buttons or the checkbox raises their CheckedChanged handlers when the value changes,
    ''' and those handlers read the new SelectedIndex. So setting rdbPack in invoice-or-packing mode
    ''' runs the branch that enables the packing box. The delete button is hidden only in customer
    ''' mode.
    ''' </summary>
    Private Sub cboSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSearch.SelectedIndexChanged
        Select Case cboSearch.SelectedIndex
            Case SearchList.Customer '고객명, 전화번호 검색란
                pnOpt1.Enabled = True
                pnOpt1.Visible = True
                pnOpt1.Refresh()
                txbOrder.Refresh()
                txbPhone.Refresh()
                pnOpt2.Enabled = False
                pnOpt2.Visible = False
                pnOpt3.Enabled = False
                pnOpt3.Visible = False
                txbOrder.Text = Nothing
                txbPhone.Text = Nothing
                btnDelProd.Enabled = False
                btnDelProd.Visible = False
                txbOrder.Focus()
            Case SearchList.OrderCode '전표번호 검색란
                pnOpt1.Enabled = False
                pnOpt1.Visible = False
                pnOpt2.Enabled = True
                pnOpt2.Visible = True
                ' Raises ckbBarcode_CheckedChanged when the box was unchecked, enabling the
                ' scanned-code box.
                ckbBarcode.Checked = True
                btnDelProd.Enabled = True
                btnDelProd.Visible = True
                btnDelProd.Text = "삭  제"
                txbStNum.Refresh()
                txbSteNum.Refresh()
                txbSteDate.Refresh()
                pnOpt3.Enabled = False
                pnOpt3.Visible = False
            Case SearchList.Packing_Inv
                pnOpt1.Enabled = False
                pnOpt1.Visible = False
                pnOpt2.Enabled = False
                pnOpt2.Visible = False
                pnOpt3.Enabled = True
                pnOpt3.Visible = True
                txbInv.Enabled = False
                ' The same two radio buttons are relabelled per mode. Here rdbInv means invoice
                ' and rdbPack means packing number; in Packing_Only they mean packing number and
                ' product serial, which is what PackingData's rdbInv test relies on.
                rdbInv.Text = "송장번호 검색"
                rdbInv.Checked = False
                rdbPack.Text = "패킹번호 검색"
                rdbPack.Checked = True
                txbInv.Text = Nothing
                txbPack.Text = Nothing
                btnDelProd.Enabled = True
                btnDelProd.Visible = True
                btnDelProd.Text = "삭  제"
                txbPack.Enabled = True
                lbPack.Text = "패킹번호"
                txbInv.Refresh()
                txbPack.Refresh()

                txbPack.Focus()
            Case SearchList.Packing_Only
                pnOpt1.Enabled = False
                pnOpt1.Visible = False
                pnOpt2.Enabled = False
                pnOpt2.Visible = False
                pnOpt3.Enabled = True
                pnOpt3.Visible = True
                txbInv.Enabled = False
                rdbInv.Text = "패킹번호 검색"
                rdbInv.Checked = True
                rdbPack.Text = "제품번호 검색"
                rdbPack.Checked = False
                pnPack.Enabled = True
                btnDelProd.Enabled = True
                btnDelProd.Visible = True
                btnDelProd.Text = "삭  제"
                txbInv.Text = Nothing
                txbPack.Text = Nothing
                txbPack.Enabled = True
                txbInv.Refresh()
                txbPack.Refresh()
                txbPack.Focus()
        End Select
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        ' Clears rows only. The column layout and the pack_use and csv_Type flags stay, so a later
        ' export still uses the last layout's header.
        dgvDataSearch.Rows.Clear()
    End Sub

    Private Sub btnToday_Click(sender As Object, e As EventArgs) Handles btnToday.Click
        ' Lists today's order lines joined to their packing rows. The inner query selects 16
        ' fields in the order of dgv_Setting(True)'s columns, and today_prod is told 16 so each
        ' run of 16 values becomes one row. The join keeps only lines whose Packing_Code has a row
        ' in sales_db.
        dgv_Setting(True)
        today_prod("SELECT * FROM (SELECT a.Order_Code, a.Account_Name,a.Orderer_Name,a.Phone_Number,a.Address,a.Refer,a.Shipment_Date,a.Item_Code,a.Item_Name,a.Item_Count,a.Apply_Face,a.Apply_Eye,a.Invoice_Number,a.Packing_Code,a.Serial_Number,b.Weight FROM " & order_db & " AS a INNER JOIN " & sales_db & " AS b WHERE a.Packing_Code = b.PackingCode AND a.Shipment_Date = '" & NowToday & "') AS tb1", 16)
    End Sub

    ''' <summary>
    ''' Turns the flat value list of a query into grid rows of column_count cells. Value i goes to
    ''' cell i Mod column_count, and a row is added each time the last cell is filled: 32 values
    ''' with column_count 16 add rows at i = 15 and i = 31. A trailing partial group is never added.
    ''' Returns True only if an exception is thrown; when DBQueryReader returns False nothing is
    ''' added and False is returned, so callers check the row count to spot an empty result.
    ''' </summary>
    Private Function today_prod(DBCmd As String, column_count As Short) As Boolean
        Try
            Dim ColCounter As Short = 0
            ' Set True by the first value. It only changes the outcome when column_count is 1,
            ' where the first value then adds no row.
            Dim ConstCheck As Boolean = False

            ' Holds one group of values and is refilled for every row.
            Dim DgvList(column_count) As String
            If DBQueryReader(DBCmd) Then
                For i = 0 To sqlDataQuery.Length - 1
                    ColCounter = i Mod column_count
                    DgvList(ColCounter) = sqlDataQuery(i)
                    ' A row is added each time the last column of a group is stored.
                    If ColCounter = column_count - 1 And ConstCheck = True Then
                        dgvDataSearch.Rows.Add(DgvList)
                    Else
                        ConstCheck = True
                    End If
                Next
            End If
            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the order-view columns. True gives 16 columns ending with weight, for the joined
    ''' searches; False gives 15 without weight, for the order-only delivery list. Column order must
    ''' match the callers' SELECT lists. Both branches clear pack_use, and csv_Type is False for 16
    ''' columns and True for 15, so Save_CSV picks the matching row format.
    ''' </summary>
    Private Sub dgv_Setting(Type As Boolean)
        dgvDataSearch.Columns.Clear()
        If Type = True Then
            dgvDataSearch.ColumnCount = 16
            dgvDataSearch.Columns(0).Name = "전표번호"
            dgvDataSearch.Columns(0).Width = 150
            dgvDataSearch.Columns(1).Name = "회사명"
            dgvDataSearch.Columns(1).Width = 150
            dgvDataSearch.Columns(2).Name = "주문자명"
            dgvDataSearch.Columns(2).Width = 150
            dgvDataSearch.Columns(3).Name = "전화번호"
            dgvDataSearch.Columns(3).Width = 150
            dgvDataSearch.Columns(4).Name = "주소"
            dgvDataSearch.Columns(4).Width = 150
            dgvDataSearch.Columns(5).Name = "참조"
            dgvDataSearch.Columns(5).Width = 150
            dgvDataSearch.Columns(6).Name = "등록일자"
            dgvDataSearch.Columns(6).Width = 150
            dgvDataSearch.Columns(7).Name = "품목코드"
            dgvDataSearch.Columns(7).Width = 150
            dgvDataSearch.Columns(8).Name = "품목명"
            dgvDataSearch.Columns(8).Width = 150
            dgvDataSearch.Columns(9).Name = "수량"
            dgvDataSearch.Columns(9).Width = 150
            dgvDataSearch.Columns(10).Name = "페이스샷"
            dgvDataSearch.Columns(10).Width = 150
            dgvDataSearch.Columns(11).Name = "눈가샷"
            dgvDataSearch.Columns(11).Width = 150
            dgvDataSearch.Columns(12).Name = "송장번호"
            dgvDataSearch.Columns(12).Width = 150
            dgvDataSearch.Columns(13).Name = "패킹번호"
            dgvDataSearch.Columns(13).Width = 150
            dgvDataSearch.Columns(14).Name = "제품 시리얼번호"
            dgvDataSearch.Columns(14).Width = 150
            dgvDataSearch.Columns(15).Name = "무게"
            dgvDataSearch.Columns(15).Width = 150
            pack_use = False
            csv_Type = False
        Else
            dgvDataSearch.ColumnCount = 15
            dgvDataSearch.Columns(0).Name = "전표번호"
            dgvDataSearch.Columns(0).Width = 150
            dgvDataSearch.Columns(1).Name = "회사명"
            dgvDataSearch.Columns(1).Width = 150
            dgvDataSearch.Columns(2).Name = "주문자명"
            dgvDataSearch.Columns(2).Width = 150
            dgvDataSearch.Columns(3).Name = "전화번호"
            dgvDataSearch.Columns(3).Width = 150
            dgvDataSearch.Columns(4).Name = "주소"
            dgvDataSearch.Columns(4).Width = 150
            dgvDataSearch.Columns(5).Name = "참조"
            dgvDataSearch.Columns(5).Width = 150
            dgvDataSearch.Columns(6).Name = "등록일자"
            dgvDataSearch.Columns(6).Width = 150
            dgvDataSearch.Columns(7).Name = "품목코드"
            dgvDataSearch.Columns(7).Width = 150
            dgvDataSearch.Columns(8).Name = "품목명"
            dgvDataSearch.Columns(8).Width = 150
            dgvDataSearch.Columns(9).Name = "수량"
            dgvDataSearch.Columns(9).Width = 150
            dgvDataSearch.Columns(10).Name = "페이스샷"
            dgvDataSearch.Columns(10).Width = 150
            dgvDataSearch.Columns(11).Name = "눈가샷"
            dgvDataSearch.Columns(11).Width = 150
            dgvDataSearch.Columns(12).Name = "송장번호"
            dgvDataSearch.Columns(12).Width = 150
            dgvDataSearch.Columns(13).Name = "패킹번호"
            dgvDataSearch.Columns(13).Width = 150
            dgvDataSearch.Columns(14).Name = "제품 시리얼번호"
            dgvDataSearch.Columns(14).Width = 150
            pack_use = False
            csv_Type = True
        End If
    End Sub

    ''' <summary>
    ''' Switches the grid to the packing layout: one column per DgvColNameList member below MAXCol,
    ''' headed from DgvColName. It sets pack_use but leaves csv_Type, which Save_CSV ignores while
    ''' pack_use is True. Both callers clear the rows before calling it.
    ''' </summary>
    Private Sub PackingColumns()
        dgvDataSearch.ColumnCount = DgvColNameList.MAXCol
        For i = 0 To DgvColNameList.MAXCol - 1
            dgvDataSearch.Columns(i).Name = DgvColName(i)
            dgvDataSearch.Columns(i).Width = 150
        Next
        pack_use = True
    End Sub
    ''' <summary>
    ''' Range search between lbStDate and lbEnDate. The full-list model searches by date alone. The
    ''' component model needs a cboType choice and goes through State_Arrange_Prod; any other choice
    ''' goes through State_arrange. Both fill where_text with item codes, which where_create turns
    ''' into the final query. A failed lookup shows the no-result message; a lookup that returns no
    ''' codes leaves where_text empty and shows the no-registered-data message instead.
    ''' </summary>
    Private Sub btnSearch2_Click(sender As Object, e As EventArgs) Handles btnSearch2.Click
        dgvDataSearch.Rows.Clear()
        dgv_Setting(True)

        ' Compared as text, so this matches the last cboModel item.
        If cboModel.SelectedItem = "전체" Then
            where_text = "SELECT * FROM (SELECT a.Order_Code, a.Account_Name,a.Orderer_Name,a.Phone_Number,a.Address,a.Refer,a.Shipment_Date,a.Item_Code,a.Item_Name,a.Item_Count,a.Apply_Face,a.Apply_Eye,a.Invoice_Number,a.Packing_Code,a.Serial_Number,b.Weight FROM " & order_db & " AS a INNER JOIN " & sales_db + " AS b WHERE a.Packing_Code = b.PackingCode AND a.Shipment_Date BETWEEN '" & lbStDate.Text & "' AND '" & lbEnDate.Text & "') AS tb1"
            ' 16 is the field count of the inner SELECT.
            If today_prod(where_text, 16) Then
                MsgBox("데이터를 불러올 수 없습니다. 다시 시도하여 주십시오.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Else


            End If
        Else
            If cboModel.SelectedItem = "구성품" Then
                If cboType.SelectedIndex = -1 Then
                    MsgBox("검색할 구성 품목을 선택하여 주십시오.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    Exit Sub
                Else
                    ' True here means the component query failed.
                    If State_Arrange_Prod() Then
                        MsgBox("검색 결과가 없습니다.", vbExclamation + vbOKOnly)
                        Exit Sub
                    End If
                End If
            Else
                If State_arrange() Then
                    MsgBox("검색 결과가 없습니다.", vbExclamation + vbOKOnly)
                    Exit Sub
                End If
            End If

            ' Empty means the lookup ran but returned no item codes, so there is no filter to
            ' build.
            If where_text = "" Then
                MsgBox("등록된 데이터가 존재하지 않습니다. 데이터를 등록하여 주십시오.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Else
                ' Replaces where_text, turning the code list into a complete SQL statement. It
                ' must run before today_prod reads where_text.
                where_create()
                If today_prod(where_text, 16) Then
                    MsgBox("데이터를 불러올 수 없습니다. 다시 시도하여 주십시오.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Else


                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns the comma-separated code list in where_text into OR-joined equality tests on
    ''' tb1.Item_Code, then overwrites where_text with the full date-range query filtered by them.
    ''' For "A1,B2,C3" the loop runs three times. A1 and B2 are each cut off before a comma and
    ''' followed by " or ". The last pass finds no comma and takes the rest, giving tb1.Item_Code =
    ''' 'A1' or tb1.Item_Code = 'B2' or tb1.Item_Code = 'C3'.
    ''' </summary>
    Private Sub where_create()
        Dim SearchItem As String = ""
        Dim SearchRange As String = ""

        ' The upper bound is the number of commas, fixed when the loop starts. That gives one pass
        ' per code even though where_text shrinks inside the loop.
        For i = 0 To UBound(Split(where_text, ","), 1)
            If InStr(1, where_text, ",") > 0 Then
                If SearchItem = "" Then
                    SearchItem = "tb1.Item_Code = '" & Mid(where_text, 1, InStr(1, where_text, ",") - 1) & "' or "
                Else
                    SearchItem = SearchItem & "tb1.Item_Code = '" & Mid(where_text, 1, InStr(1, where_text, ",") - 1) & "' or "
                End If
                ' Drops the code just used and its comma, so the next pass starts at the following
                ' code.
                where_text = Mid(where_text, InStr(1, where_text, ",") + 1, where_text.Length)
            Else
                If SearchItem = "" Then
                    ' InStr returns 0 here, so Mid starts at position 1 and takes the whole
                    ' remaining code.
                    SearchItem = "tb1.Item_Code = '" & Mid(where_text, InStr(1, where_text, ",") + 1, where_text.Length) & "'"
                Else
                    SearchItem = SearchItem & "tb1.Item_Code = '" & Mid(where_text, InStr(1, where_text, ",") + 1, where_text.Length) & "'"
                End If
            End If
        Next
        ' The codes filter the outer tb1 while the date range stays inside the subquery. The OR
        ' chain is the outer query's only condition, so it needs no brackets.
        where_text = "SELECT * FROM (SELECT a.Order_Code, a.Account_Name,a.Orderer_Name,a.Phone_Number,a.Address,a.Refer,a.Shipment_Date,a.Item_Code,a.Item_Name,a.Item_Count,a.Apply_Face,a.Apply_Eye,a.Invoice_Number,a.Packing_Code,a.Serial_Number,b.Weight FROM " & order_db & " AS a INNER JOIN " & sales_db + " AS b WHERE a.Packing_Code = b.PackingCode AND a.Shipment_Date BETWEEN '" & lbStDate.Text & "' AND '" & lbEnDate.Text & "') AS tb1 WHERE " & SearchItem
    End Sub

    ''' <summary>
    ''' Gets the item codes of the chosen component. cboType's index is sent as ProdCode, which is
    ''' why steProd_Select must stay in State2_Prod order. The codes are joined with commas into
    ''' where_text. True means the query failed; a query with no rows leaves where_text empty and
    ''' returns False.
    ''' </summary>
    Private Function State_Arrange_Prod() As Boolean
        where_text = ""
        ' The numeric index is compared as a quoted string. Choosing the fourth component, Gel,
        ' sends ProdCode '3'.
        DBCMD = "SELECT ItemCode FROM " & CData_table & " WHERE ProdCode = '" & cboType.SelectedIndex & "'"

        If DBQueryReader(DBCMD) Then
            For i = 0 To sqlDataQuery.Length - 1
                If where_text = "" Then
                    where_text = sqlDataQuery(i)
                Else
                    where_text = where_text & "," & sqlDataQuery(i)
                End If
            Next
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Builds a product lookup from the model, type and color combos and collects the matching item
    ''' codes into where_text, comma-separated. It accepts three combinations: all three chosen,
    ''' model and type only, or model only. Anything else, such as no model at all, returns True
    ''' before any query. True also means the query failed.
    ''' </summary>
    Private Function State_arrange() As Boolean
        where_text = ""
        Dim Model, Type As Short
        Dim Color As Short
        Dim _txt As String

        If cboColor.SelectedIndex <> -1 And cboType.SelectedIndex <> -1 And cboModel.SelectedIndex <> -1 Then
            ' cboModel's index plus 1 is the State1_list value, so PRO at index 0 goes out as
            ' ModelNum 1.
            Model = cboModel.SelectedIndex + 1
            ' The type's position is sent as is: SET 0, FACE 1, EYE 2, BODY 3, or V1 0 and V2 1
            ' for MAXIMUM.
            Type = cboType.SelectedIndex
            ' The color is looked up by the State3_Color slot it was added from, not by its
            ' position in cboColor.
            Color = Color_Num(Array.IndexOf(Color_Select, cboColor.SelectedItem))
            ' With MAXIMUM, V2 and Purple chosen, Purple is cboColor index 1 but Color_Select slot
            ' 5. Color_Num therefore gives 8, and the query asks for ModelNum 3, TypeNum 1,
            ' ColorNum 8.
            _txt = "SELECT ItemCode FROM " & PData_table & " WHERE ModelNum = '" & Model & "' AND TypeNum = '" & Type & "' AND ColorNum = '" & Color & "'"
        ElseIf cboColor.SelectedIndex = -1 And cboType.SelectedIndex <> -1 And cboModel.SelectedIndex <> -1 Then
            Model = cboModel.SelectedIndex + 1
            Type = cboType.SelectedIndex
            _txt = "SELECT ItemCode FROM " & PData_table & " WHERE ModelNum = '" & Model & "' AND TypeNum = '" & Type & "'"
        ElseIf cboColor.SelectedIndex = -1 And cboType.SelectedIndex = -1 And cboModel.SelectedIndex <> -1 Then
            ' Model only: every type and color of that model.
            Model = cboModel.SelectedIndex + 1
            _txt = "SELECT ItemCode FROM " & PData_table & " WHERE ModelNum = '" & Model & "'"
        Else
            Return True
        End If
        ' Each returned code after the first is appended behind a comma, so codes A1 and B2 give
        ' "A1,B2".
        If DBQueryReader(_txt) Then
            For i = 0 To sqlDataQuery.Length - 1
                If where_text = "" Then
                    where_text = sqlDataQuery(i)
                Else
                    where_text = where_text & "," & sqlDataQuery(i)
                End If
            Next
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Exports the grid through Save_CSV, which returns True on failure, so the message branches
    ''' read inverted.
    ''' </summary>
    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        If dgvDataSearch.Rows.Count = 0 Then
            MsgBox("저장할 데이터가 없습니다. 데이터를 불러와 주십시오.", vbExclamation + vbOKOnly)
            Exit Sub
        End If
        If Save_CSV() Then
            MsgBox("Data Save Fail !", vbCritical + vbOKOnly)
        Else
            MsgBox("엑셀 파일 저장이 완료되었습니다.", vbInformation + vbOKOnly)
        End If
    End Sub

    ''' <summary>
    ''' Writes the grid to a new CSV file under a Load_Data folder beside the program, in a
    ''' subfolder named year_month_day, creating both folders when absent. The file takes the same
    ''' year_month_day name; if that exists, _1, _2 and so on are tried until a free name is found.
    ''' The header and cell order come from pack_use and csv_Type. Any exception, such as calling
    ''' ToString on a cell whose Value is Nothing, makes it return True.
    ''' </summary>
    Private Function Save_CSV() As Boolean
        Try
            Dim BreakPoint As Boolean = False
            Dim LastSaveData As String
            Dim ExcelText As String
            Dim CheckCount As Long
            ' Year, month and day are plain numbers without leading zeros, so a single-digit month
            ' or day gives a one-character part in the folder and file names.
            Dim NowYear As String = Year(Now)
            Dim NowMonth As String = Month(Now)
            Dim NowDay As String = Now.Day
            Dim TextCombine As String
            Dim BasePath As String = System.AppDomain.CurrentDomain.BaseDirectory & "Load_Data"

            ' Dir returns an empty string when the path does not exist.
            If Dir(BasePath, vbDirectory) = "" Then
                MkDir(BasePath)
            End If

            BasePath = System.AppDomain.CurrentDomain.BaseDirectory & "Load_Data" + "\" & NowYear & "_" & NowMonth & "_" & NowDay
            If Dir(BasePath, vbDirectory) = "" Then
                MkDir(BasePath)
            End If

            TextCombine = BasePath & "\" & NowYear & "_" & NowMonth & "_" & NowDay
            LastSaveData = TextCombine + ".CSV"
            ' With base.CSV and base_1.CSV present, the loop checks base.CSV, then base_1.CSV, and
            ' stops at base_2.CSV.
            Do
                If System.IO.File.Exists(LastSaveData) Then
                    CheckCount = CheckCount + 1
                    LastSaveData = TextCombine + "_" & CheckCount & ".CSV"
                    BreakPoint = False
                Else
                    BreakPoint = True
                End If
            Loop Until BreakPoint = True

            Dim sw As System.IO.StreamWriter

            If pack_use = True Then
                ' This header must list the columns in DgvColNameList order, because the rows
                ' below are written cell by cell in grid order.
                ExcelText = "패킹번호,패킹날짜,Set_Serial,Set_개수,아쿠아 마스크,리프팅 마스크,헤어밴드,블루밍 젤,미니젤,앰플,크림,우산,손풍기,충전기,충전 케이블,토너,케이스,PRO_블랙 케이스,PRO_베이지 케이스,PRO_레드 케이스,PRO_핑크 케이스,MAX_블랙 케이스,MAX_살구 케이스,MAX_민트 케이스,MAX_베이지 케이스,MAX_퍼플 케이스,MAX_뱀피 케이스,MAX_사피아노 블랙 케이스,MAX_사피아노 퍼플 케이스,MAX_Yellow 케이스,더스트백,수딩젤,0호 박스,1호 박스,2호 박스,3호 박스,4호 박스,5호 박스,6호 박스,쇼핑백,코스메틱 쇼핑백,콜라겐 젤(단품),콜라겐 젤(세트),콜라겐 젤 퍼플(단품),콜라겐 젤 퍼플(세트),클렌징 워터,토너 패드,홀로그램 젤 1EA,홀로그램 젤 3EA, 홀로그램 젤 5EA,콜라겐 젤 피치(1EA),콜라겐 젤 피치(3EA), 콜라겐 젤 피치(5EA),ALTO_원형_케이스,ALPHA_사각_케이스,MAX_Peach 케이스,마사지 수딩젤,MAX_ShineMint 케이스,매쉬 파우치,탄력앰플,하이알앰플,나이트샷,모닝샷,맥시멈 우디가죽케이스,엘릭시르 콜라겐 토너,엘릭시르 콜라겐 앰플,엘릭시르 콜라겐 크림,엘릭시르 하이알 토너,엘릭시르 하이알 앰플,엘릭시르 하이알 크림,데이샷,뷰티루틴 쇼핑백,구미젤리,스틱젤리,신년쇼핑백,EMS벨트,핏업벨트쇼핑백,데이샷(14개입)6개,기타,PRO_FACE_번호,PRO_FACE_개수,PRO_EYE_번호,PRO_EYE_개수,PRO_BODY_번호,PRO_BODY_개수,LUX_FACE_번호,LUX_FACE_개수,LUX_EYE_번호,LUX_EYE_개수,LUX_BODY_번호,LUX_BODY_개수,MAXIMUM_번호,MAXIMUM_개수,Alpha_Set_번호,Alpha_Set_개수,Alpha_Face_번호,Alpha_Face_개수,Alpha_Eye_번호,Alpha_Eye_개수,Alpha_Body_번호,Alpha_Body_개수,Alto_번호,Alto_개수,Effect_번호,Effect_개수,측정무게" + vbNewLine

                ' Rows.Count - 2 leaves out the last grid row, the one the other handlers treat as
                ' the only row of an empty result.
                For A = 0 To dgvDataSearch.Rows.Count - 2
                    For i = 0 To dgvDataSearch.ColumnCount - 1
                        ' The last cell ends the line and every other cell is followed by a comma,
                        ' with no quoting.
                        If i = dgvDataSearch.ColumnCount - 1 Then
                            ExcelText = ExcelText + dgvDataSearch.Rows(A).Cells(i).Value.ToString + vbNewLine
                        Else
                            ExcelText = ExcelText + dgvDataSearch.Rows(A).Cells(i).Value.ToString + ","
                        End If
                    Next
                Next
            Else
                If csv_Type = True Then
                    ' The 15-column order layout from btnStateData_Click.
                    ExcelText = "전표번호,회사명,주문자명,전화번호,주소,참조,등록일자,품목코드,품목명,수량,페이스샷,눈가샷,송장번호,패킹번호,제품 시리얼번호" + vbNewLine

                    For A = 0 To dgvDataSearch.Rows.Count - 2
                        ' The phone number gets a leading apostrophe, and address, reference and
                        ' item name are wrapped in double quotes so commas inside them stay in one
                        ' field. Cell 2 is joined without ToString, so an empty orderer name gives
                        ' an empty field instead of an exception.
                        ExcelText = ExcelText & dgvDataSearch.Rows(A).Cells(0).Value.ToString & "," & dgvDataSearch.Rows(A).Cells(1).Value.ToString() & "," & dgvDataSearch.Rows(A).Cells(2).Value & ",'" & dgvDataSearch.Rows(A).Cells(3).Value.ToString & "," & Chr(34) & dgvDataSearch.Rows(A).Cells(4).Value.ToString & Chr(34) & "," & Chr(34) & dgvDataSearch.Rows(A).Cells(5).Value.ToString & Chr(34) & "," & dgvDataSearch.Rows(A).Cells(6).Value.ToString & "," & dgvDataSearch.Rows(A).Cells(7).Value.ToString & "," & Chr(34) & dgvDataSearch.Rows(A).Cells(8).Value.ToString & Chr(34) & "," & dgvDataSearch.Rows(A).Cells(9).Value.ToString & "," & dgvDataSearch.Rows(A).Cells(10).Value.ToString & "," & dgvDataSearch.Rows(A).Cells(11).Value.ToString & "," & dgvDataSearch.Rows(A).Cells(12).Value.ToString & "," & dgvDataSearch.Rows(A).Cells(13).Value.ToString & "," & dgvDataSearch.Rows(A).Cells(14).Value.ToString & vbNewLine
                    Next
                Else
                    ' 16-column joined layout. The header has no address, and the row below skips
                    ' cell 4 to match, giving 15 fields.
                    ExcelText = "전표번호,회사명,주문자명,전화번호,참조,등록일자,품목코드,품목명,수량,페이스샷,눈가샷,송장번호,패킹번호,제품 시리얼 번호,무게" + vbNewLine

                    For A = 0 To dgvDataSearch.Rows.Count - 2
                        ' Commas in the item name become slashes, since this field is written
                        ' unquoted.
                        Dim SearchItem As String = dgvDataSearch.Rows(A).Cells(8).Value.ToString().Replace(",", "/")

                        ' Reference, registration date, quantity and weight are quoted here, and
                        ' the fields follow the header above with cell 4, the address, left out.
                        ExcelText = ExcelText & dgvDataSearch.Rows(A).Cells(0).Value.ToString & "," & dgvDataSearch.Rows(A).Cells(1).Value.ToString() & "," & dgvDataSearch.Rows(A).Cells(2).Value & ",'" & dgvDataSearch.Rows(A).Cells(3).Value.ToString & "," & Chr(34) & dgvDataSearch.Rows(A).Cells(5).Value.ToString & Chr(34) & "," & Chr(34) & dgvDataSearch.Rows(A).Cells(6).Value.ToString & Chr(34) & "," & dgvDataSearch.Rows(A).Cells(7).Value.ToString & "," & SearchItem & "," & Chr(34) & dgvDataSearch.Rows(A).Cells(9).Value.ToString & Chr(34) & "," & dgvDataSearch.Rows(A).Cells(10).Value.ToString & "," & dgvDataSearch.Rows(A).Cells(11).Value.ToString & "," & dgvDataSearch.Rows(A).Cells(12).Value.ToString & "," & dgvDataSearch.Rows(A).Cells(13).Value.ToString & "," & dgvDataSearch.Rows(A).Cells(14).Value.ToString & "," & Chr(34) & dgvDataSearch.Rows(A).Cells(15).Value.ToString & Chr(34) & vbNewLine
                    Next
                End If
            End If

            ' Opened in append mode on a name just found to be absent, so the file holds only this
            ' export. WriteLine adds one more line break after text that already ends with one.
            sw = New System.IO.StreamWriter(LastSaveData, True, System.Text.Encoding.UTF8)
            sw.WriteLine(ExcelText)
            sw.Close()

            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    Private Sub btnStateData_Click(sender As Object, e As EventArgs) Handles btnStateData.Click
        ' Lists today's order lines from the order table alone, without the packing join, so lines
        ' with no packing row appear too. dgv_Setting(False) gives 15 columns, matching the 15
        ' fields selected and the 15 passed to today_prod, and sets csv_Type for the export.
        Dim DeliveryData As String = "SELECT * FROM (SELECT a.Order_Code, a.Account_Name,a.Orderer_Name,a.Phone_Number,a.Address,a.Refer,a.Shipment_Date,a.Item_Code,a.Item_Name,a.Item_Count,a.Apply_Face,a.Apply_Eye,a.Invoice_Number,a.Packing_Code,a.Serial_Number FROM " & order_db & " AS a WHERE a.Shipment_Date = '" & NowToday & "') AS tb1"

        dgv_Setting(False)

        If today_prod(DeliveryData, 15) Then
            MsgBox("데이터를 불러오는 도중 오류가 발생하였습니다. 데이터를 확인하여 주십시오.", MsgBoxStyle.Critical)
        End If
        ' A count of 1 is taken to mean no line was found.
        If dgvDataSearch.Rows.Count = 1 Then
            MsgBox("금일 출하 데이터가 존재하지 않습니다. 진행 후 다시 진행하여 주십시오.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Single-record search for the mode chosen in cboSearch: customer name or phone, order code,
    ''' or invoice or packing number in the joined view, or a packing record by packing number or
    ''' product serial. The first three modes build where_txt and query the join with 16 columns.
    ''' Packing_Only hands the txbPack text to PackingData, which switches to the packing layout.
    ''' Each mode refuses to search when its inputs are blank or spaces only.
    ''' </summary>
    Private Sub btnOneSearch_Click(sender As Object, e As EventArgs) Handles btnOneSearch.Click
        where_txt = ""
        ' Used only by the Packing_Only branch below.
        SearchCode = txbPack.Text
        dgv_Setting(True)

        If cboSearch.SelectedIndex = SearchList.Customer Then
            where_txt = Order_Search()
            ' Order_Search returns the text "nothing" when both boxes are blank.
            If where_txt = "nothing" Then
                MsgBox("고객명 혹은 전화번호를 입력하지 않았습니다. 검색하고자 하는 데이터를 입력하여 주십시오.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Exit Sub
            Else
            End If
        ElseIf cboSearch.SelectedIndex = SearchList.OrderCode Then
            If txbStNum.Text.Replace(" ", "") = "" And txbSteDate.Text.Replace(" ", "") = "" And txbSteNum.Text.Replace(" ", "") = "" Then
                MsgBox("정보를 입력하지 않았습니다. 정보 입력 후 검색 버튼을 눌러주세요.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Exit Sub
            Else
                If ckbBarcode.Checked = True Then
                    ' The escaped input goes inside single quotes, so a scanned code is matched
                    ' whole against Order_Code.
                    where_txt = "tb1.Order_Code = '" & MySqlHelper.EscapeString(txbStNum.Text) & "'"
                Else
                    ' Without the scanned-code option, the code is assembled from a fixed prefix,
                    ' the date box and the number box, separated by slashes.
                    where_txt = "tb1.Order_Code = 'E040221/" & MySqlHelper.EscapeString(txbSteDate.Text) & "/" & MySqlHelper.EscapeString(txbSteNum.Text) & "'"
                End If
            End If
        ElseIf cboSearch.SelectedIndex = SearchList.Packing_Inv Then
            If txbInv.Text.Replace(" ", "") = "" And txbPack.Text.Replace(" ", "") = "" Then
                MsgBox("검색할 정보를 입력하지 않았습니다. 정보 입력 후 검색 버튼을 눌러주세요.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Exit Sub
            Else
                ' In this mode rdbInv stands for invoice search, so the invoice box is used;
                ' otherwise the packing box is used.
                If rdbInv.Checked = True Then
                    where_txt = "tb1.Invoice_Number = '" & MySqlHelper.EscapeString(txbInv.Text) & "'"
                Else
                    where_txt = "tb1.Packing_Code = '" & MySqlHelper.EscapeString(txbPack.Text) & "'"
                End If
            End If
        ElseIf cboSearch.SelectedIndex = SearchList.Packing_Only Then
            If txbPack.Text.Replace(" ", "") = "" Then
                MsgBox("검색할 정보를 입력하지 않았습니다. 정보 입력 후 검색 버튼을 눌러주세요.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Exit Sub
            Else
            End If
        Else
            MsgBox("잘못된 경로입니다. 관리자에게 문의하여 주십시오.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Customer, OrderCode and Packing_Inv sit below Packing_Only in SearchList, so they take
        ' the joined query, with where_txt applied to the outer tb1.
        If cboSearch.SelectedIndex < SearchList.Packing_Only Then
            If today_prod("SELECT * FROM (SELECT a.Order_Code, a.Account_Name,a.Orderer_Name,a.Phone_Number,a.Address,a.Refer,a.Shipment_Date,a.Item_Code,a.Item_Name,a.Item_Count,a.Apply_Face,a.Apply_Eye,a.Invoice_Number,a.Packing_Code,a.Serial_Number,b.Weight FROM " & order_db & " AS a INNER JOIN " & sales_db + " AS b WHERE a.Packing_Code = b.PackingCode ) AS tb1 Where " & where_txt, 16) Then
                MsgBox("데이터가 존재하지 않습니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Else

            If PackingData(SearchCode) Then
                MsgBox("데이터가 존재하지 않습니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' As in btnStateData_Click, a count of 1 is taken as no matching row.
        If dgvDataSearch.Rows.Count = 1 Then
            MsgBox("데이터가 존재하지 않습니다. 입력한 데이터를 다시 확인하여 주십시오.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' Loads packing records into the packing layout. With rdbInv checked (packing-number search in
    ''' Packing_Only mode) it matches PackingCode exactly. Otherwise it treats the input as part of
    ''' a serial and tests it with LIKE '%text%' against every serial column, so one input can match
    ''' several records. The SELECT list must stay in DgvColNameList order, because values are
    ''' placed into cells by position. True means the query failed.
    ''' </summary>
    Private Function PackingData(PackSerial As String) As Boolean
        dgvDataSearch.Rows.Clear()
        PackingColumns()

        Dim ColCounter As Short
        Dim CurColCount As Short = dgvDataSearch.ColumnCount
        ' Values are grouped by the grid's column count, so the number of fields selected must
        ' equal MAXCol, or every row after the first shifts.
        Dim DgvList(CurColCount) As String
        PackSerial = MySqlHelper.EscapeString(PackSerial)
        If rdbInv.Checked Then
            DBCMD = "SELECT PackingCode,`Data`,Main_Product_SN,Set_Cnt,Mask5Cnt,Mask10Cnt,HairBandCnt,GelCnt,MiniGelCnt,AmpleCnt,CreamCnt,UmbrellaCnt,FenCnt,ChargerCnt,CableCnt,TonerCnt,CaseCnt,Case_PRO_Black,Case_PRO_Beige,Case_PRO_Red,Case_PRO_Pink,Case_MAX_Black,Case_MAX_Apr,Case_MAX_Mint,Case_MAX_Beige,Case_MAX_Purple,Case_PRO_SnakeBlakc,Case_MAX_SafBK_Cnt,Case_MAX_SafPp_Cnt,Case_MAX_Yellow,DustBagCnt,SoothingGelCnt,Carton0_Cnt,Carton1_Cnt,Carton2_Cnt,Carton3_Cnt,Carton4_Cnt,Carton5_Cnt,Carton6_Cnt,Shopbag_Cnt,CosShopbag_Cnt,KollagenCnt,KollagenSetCnt,Kollagen_PCnt,KollagenSet_PCnt,CleansingWaterCnt,TonerPadCnt,Hologram_1Cnt,Hologram_3Cnt,Hologram_5Cnt,Kollagen_Pe1Cnt,Kollagen_Pe3Cnt,Kollagen_Pe5Cnt,ATCircleCaseCnt,APSquareCaseCnt,Case_MAX_Peach,MasSoothingCnt,Case_MAX_SMintCnt,MeshPouchCnt,FirmingAmpCnt,HyaluronicAmpCnt,nightshotcnt,morningshotcnt,casemaxwoodicnt,Elicolltonercnt,Elicollampcnt,Elicollcreamcnt,Elihyaltonercnt,Elihyalampcnt,Elihyalcreamcnt,Dayshotcnt,Beautyshopbagcnt,Gummycnt,Stickjellycnt,Newyearbagcnt,Emsbeltcnt,Beltbagcnt,Dayshot2cnt,EtcCnt,Pro_Face_Serial,Pro_CT_FaceCnt,Pro_Eye_Serial,Pro_CT_EYE_Cnt,Pro_Body_Serial,Pro_CT_BodyCnt,Lux_Face_Serial,Lux_CT_FaceCnt,Lux_Eye_Serial,Lux_CT_EYE_Cnt,Lux_Body_Serial,Lux_CT_BodyCnt,MAXIMUM_SN,MAXIMUM_Cnt,Alpha_Set_Serial,Alpha_Set_Cnt,Alpha_Face_Serial,Alpha_Face_Cnt,Alpha_Eye_Serial,Alpha_Eye_Cnt,Alpha_Body_Serial,Alpha_Body_Cnt,Alto_Serial,Alto_Cnt,Effect_serial,Effect_cnt,Weight FROM " & sales_db & " WHERE PackingCode = '" & PackSerial & "'"
        Else
            DBCMD = "SELECT PackingCode,`Data`,Main_Product_SN,Set_Cnt,Mask5Cnt,Mask10Cnt,HairBandCnt,GelCnt,MiniGelCnt,AmpleCnt,CreamCnt,UmbrellaCnt,FenCnt,ChargerCnt,CableCnt,TonerCnt,CaseCnt,Case_PRO_Black,Case_PRO_Beige,Case_PRO_Red,Case_PRO_Pink,Case_MAX_Black,Case_MAX_Apr,Case_MAX_Mint,Case_MAX_Beige,Case_MAX_Purple,Case_PRO_SnakeBlakc,Case_MAX_SafBK_Cnt,Case_MAX_SafPp_Cnt,Case_MAX_Yellow,DustBagCnt,SoothingGelCnt,Carton0_Cnt,Carton1_Cnt,Carton2_Cnt,Carton3_Cnt,Carton4_Cnt,Carton5_Cnt,Carton6_Cnt,Shopbag_Cnt,CosShopbag_Cnt,KollagenCnt,KollagenSetCnt,Kollagen_PCnt,KollagenSet_PCnt,CleansingWaterCnt,TonerPadCnt,Hologram_1Cnt,Hologram_3Cnt,Hologram_5Cnt,Kollagen_Pe1Cnt,Kollagen_Pe3Cnt,Kollagen_Pe5Cnt,ATCircleCaseCnt,APSquareCaseCnt,Case_MAX_Peach,MasSoothingCnt,Case_MAX_SMintCnt,MeshPouchCnt,FirmingAmpCnt,HyaluronicAmpCnt,nightshotcnt,morningshotcnt,casemaxwoodicnt,Elicolltonercnt,Elicollampcnt,Elicollcreamcnt,Elihyaltonercnt,Elihyalampcnt,Elihyalcreamcnt,Dayshotcnt,Beautyshopbagcnt,Gummycnt,Stickjellycnt,Newyearbagcnt,Emsbeltcnt,Beltbagcnt,Dayshot2cnt,EtcCnt,Pro_Face_Serial,Pro_CT_FaceCnt,Pro_Eye_Serial,Pro_CT_EYE_Cnt,Pro_Body_Serial,Pro_CT_BodyCnt,Lux_Face_Serial,Lux_CT_FaceCnt,Lux_Eye_Serial,Lux_CT_EYE_Cnt,Lux_Body_Serial,Lux_CT_BodyCnt,MAXIMUM_SN,MAXIMUM_Cnt,Alpha_Set_Serial,Alpha_Set_Cnt,Alpha_Face_Serial,Alpha_Face_Cnt,Alpha_Eye_Serial,Alpha_Eye_Cnt,Alpha_Body_Serial,Alpha_Body_Cnt,Alto_Serial,Alto_Cnt,Effect_serial,Effect_cnt,Weight FROM " & sales_db & " WHERE Main_Product_SN LIKE '%" & PackSerial & "%' OR Main_FACE_SN LIKE '%" & PackSerial & "%' OR Main_EYE_SN LIKE '%" & PackSerial & "%' OR Pro_Face_Serial LIKE '%" & PackSerial & "%' OR Pro_Eye_Serial LIKE '%" & PackSerial & "%' OR Pro_Body_Serial LIKE '%" & PackSerial & "%' OR Lux_Face_Serial LIKE '%" & PackSerial & "%' OR Lux_Eye_Serial LIKE '%" & PackSerial & "%' OR Lux_Body_Serial LIKE '%" & PackSerial & "%' OR MAXIMUM_SN LIKE '%" & PackSerial & "%' OR Alpha_Set_Serial LIKE '%" & PackSerial & "%' OR Alpha_Face_Serial LIKE '%" & PackSerial & "%' OR Alpha_Eye_Serial LIKE '%" & PackSerial & "%' OR Alpha_Body_Serial LIKE '%" & PackSerial & "%' OR Alto_Serial LIKE '%" & PackSerial & "%'OR Effect_Serial LIKE '%" & PackSerial & "%' "
        End If

        If DBQueryReader(DBCMD) Then
            For i = 0 To sqlDataQuery.Length - 1
                ColCounter = i Mod CurColCount

                DgvList(ColCounter) = sqlDataQuery(i)
                ' Every full group becomes a row, the first one included.
                If ColCounter = CurColCount - 1 Then
                    dgvDataSearch.Rows.Add(DgvList)
                End If
            Next
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Builds the customer condition from the name and phone boxes. Name only gives an Orderer_Name
    ''' test, phone only a Phone_Number test, and both give the two joined with AND. A box holding
    ''' only spaces counts as empty, but a non-empty value is used as typed, spaces included.
    ''' Returns the text "nothing" when both are empty.
    ''' </summary>
    Private Function Order_Search() As String
        Dim txbOrderData As String
        Dim txbPhoneData As String

        If txbOrder.Text.Replace(" ", "") <> "" Then
            txbOrderData = txbOrder.Text
        Else
            txbOrderData = Nothing
        End If
        If txbPhone.Text.Replace(" ", "") <> "" Then
            txbPhoneData = txbPhone.Text
        Else
            txbPhoneData = Nothing
        End If

        ' In Visual Basic, a string compared with = to Nothing is also equal when it is empty, so
        ' this test covers both cases.
        If txbOrderData = Nothing And txbPhoneData = Nothing Then
            Return "nothing"
        Else
            If txbOrderData <> Nothing Then
                txbOrderData = "tb1.Orderer_Name = '" & MySqlHelper.EscapeString(txbOrderData) & "'"
            End If
            If txbPhoneData <> Nothing Then
                If txbOrderData = Nothing Then
                    txbPhoneData = "tb1.Phone_Number = '" & MySqlHelper.EscapeString(txbPhoneData) & "'"
                Else
                    txbPhoneData = txbOrderData + " AND Phone_Number = '" & MySqlHelper.EscapeString(txbPhoneData) & "'"
                End If
            Else
                txbPhoneData = txbOrderData
            End If
            Return txbPhoneData
        End If
    End Function

    ''' <summary>
    ''' Shared Enter handler for the four search text boxes, so pressing Enter in any of them runs
    ''' the same search as the button.
    ''' </summary>
    Private Sub txbOrder_KeyDown(sender As Object, e As KeyEventArgs) Handles txbPhone.KeyDown, txbPack.KeyDown, txbInv.KeyDown, txbOrder.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call btnOneSearch_Click(sender, e)
        End If
    End Sub


    ''' <summary>
    ''' Deletes the record behind the selected grid row according to the search mode. OrderCode
    ''' clears the order's lines; Packing_Inv clears the order lines and then the packing record;
    ''' Packing_Only clears only the packing record. Each asks for confirmation, showing cell 0 of
    ''' the row. No row is removed from the grid, so a new search is needed to see the result.
    ''' </summary>
    Private Sub btnDelProd_Click(sender As Object, e As EventArgs) Handles btnDelProd.Click
        Try
            Dim DelCase As Boolean = False
            NoteStr = Nothing
            Dim RowCount As Integer = dgvDataSearch.Rows.Count
            ' The row comes from the first selected cell. With no cell selected this throws, and
            ' the general catch shows the error message.
            Dim CurrentRowIndex As Integer = dgvDataSearch.SelectedCells.Item(0).RowIndex
            dgvDataSearch.Rows(CurrentRowIndex).Selected = True

            If dgvDataSearch.Rows.Count > 0 Or dgvDataSearch.SelectedCells.Count > 0 Then
                If cboSearch.SelectedIndex = SearchList.OrderCode Then
                    If MsgBox(dgvDataSearch.Rows(CurrentRowIndex).Cells(0).Value & vbNewLine & "전표 데이터를 삭제하시겠습니까?", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                        If OrderCodeDelete(CurrentRowIndex) Then
                            MsgBox("삭제 완료", MsgBoxStyle.Information)
                        Else
                            MsgBox("삭제 실패", MsgBoxStyle.Critical)
                        End If
                    End If
                ElseIf cboSearch.SelectedIndex = SearchList.Packing_Inv Then
                    If MsgBox(dgvDataSearch.Rows(CurrentRowIndex).Cells(0).Value & vbNewLine & " 패킹 데이터를 삭제하시겠습니까?", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                        DelCase = False
                        ' The packing step runs only after every order-line update has succeeded.
                        ' It reads the packing number from cell 13 of the same grid row, which
                        ' OrderCodeDelete does not change.
                        If OrderCodeDelete(CurrentRowIndex) Then
                            If PackingCodeDelete(CurrentRowIndex, DelCase) Then
                                MsgBox("삭제 완료", MsgBoxStyle.Information)
                            Else
                                MsgBox("삭제 실패", MsgBoxStyle.Critical)
                            End If
                        Else
                            MsgBox("삭제 실패", MsgBoxStyle.Critical)
                        End If
                    End If
                ElseIf cboSearch.SelectedIndex = SearchList.Packing_Only Then
                    ' In Packing_Only the grid has the packing layout, so DelCase True makes
                    ' PackingCodeDelete read the packing number from cell 0.
                    DelCase = True
                    If MsgBox(dgvDataSearch.Rows(CurrentRowIndex).Cells(0).Value & vbNewLine & " 패킹 데이터를 삭제하시겠습니까?", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                        If PackingCodeDelete(CurrentRowIndex, DelCase) Then
                            MsgBox("삭제 완료", MsgBoxStyle.Information)
                        Else
                            MsgBox("삭제 실패", MsgBoxStyle.Critical)
                        End If
                    End If
                Else
                    MsgBox("해당 기능을 사용할 수 없는 검색 항목입니다.", MsgBoxStyle.Critical)
                End If

            Else
                MsgBox("삭제할 데이터를 선택하여 주십시오.", MsgBoxStyle.Exclamation)
            End If
        Catch nullex As NullReferenceException
            ' A NullReferenceException, such as from a cell holding no value, gets its own
            ' message.
            MsgBox("존재하지 않는 값이 존재합니다. 값을 확인하여 주십시오.", MsgBoxStyle.Critical)
        Catch ex As Exception
            MsgBox("오류가 발생하였습니다. 데이터를 확인하여 주십시오.", MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Retires a packing record. Its serial values are first saved into note as one slash-joined
    ''' string; then PackingCode is renamed with a NULL_ prefix and every serial column is set to
    ''' SQL NULL. For packing code P1 the row becomes NULL_P1, so later exact searches for P1 and
    ''' serial searches no longer find it. DelType picks the cell holding the packing number: 0 in
    ''' the packing layout, 13 in the joined layout. Returns True on success, unlike the search
    ''' helpers.
    ''' </summary>
    Private Function PackingCodeDelete(RowNum As Integer, DelType As Boolean) As Boolean
        Try
            Dim PackNum As String = String.Empty
            If DelType Then
                PackNum = dgvDataSearch.Rows(RowNum).Cells(0).Value
            Else
                PackNum = dgvDataSearch.Rows(RowNum).Cells(13).Value
            End If

            ' Must run before the UPDATE, which erases the serials it reads.
            Dim NoteData As String = PackingSerialSearch(PackNum)
            If NoteData = "FAIL" Then
                MsgBox("저장할 데이터를 검색하는 도중 오류가 발생하였습니다.", MsgBoxStyle.Critical)
                Return False
            End If
            ' "NULL_" is text put in front of the code, not SQL NULL, so the row keeps a non-null
            ' PackingCode.
            DBCMD = "UPDATE " & sales_db & " SET " &
                "PackingCode = 'NULL_" & MySqlHelper.EscapeString(PackNum) & "', " &
                "Main_Product_SN = NULL, " &
                "Main_FACE_SN = NULL, " &
                "Main_EYE_SN = NULL, " &
                "Pro_Face_Serial = NULL, " &
                "Pro_Eye_Serial = NULL, " &
                "Pro_Body_Serial = NULL, " &
                "Lux_Face_Serial = NULL, " &
                "Lux_Eye_Serial = NULL, " &
                "Lux_Body_Serial = NULL, " &
                "MAXIMUM_SN = NULL, " &
                "Alpha_Set_Serial = NULL, " &
                "Alpha_Face_Serial = NULL, " &
                "Alpha_Eye_Serial = NULL, " &
                "Alpha_Body_Serial = NULL, " &
                "Alto_Serial = NULL, " &
                "Effect_Serial = NULL, " &
                "note = '" & MySqlHelper.EscapeString(NoteData) & "' WHERE PackingCode = '" & MySqlHelper.EscapeString(PackNum) & "'"

            ' DBCommand's result is passed through, with True meaning success.
            If DBCommand(DBCMD) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox("오류 발생! :: " & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the serial columns of the rows with this packing code and joins all values with "/". A
    ''' "/" is only added once PackData is non-empty, so leading empty values leave no trace ('',
    ''' 'S1', 'S2' gives "S1/S2"), while a later empty value leaves a gap ('S1', '', 'S2' gives
    ''' "S1//S2"). Returns "FAIL" when the query fails, which PackingCodeDelete checks for.
    ''' </summary>
    Private Function PackingSerialSearch(packingNum As String) As String
        Dim PackData As String = String.Empty

        DBCMD = "SELECT Main_Product_SN,Main_FACE_SN,Main_EYE_SN,Pro_Face_Serial,Pro_Eye_Serial,Pro_Body_Serial,Lux_Face_Serial,Lux_Eye_Serial,Lux_Body_Serial,MAXIMUM_SN,Alpha_Set_Serial,Alpha_Face_Serial,Alpha_Eye_Serial,Alpha_Body_Serial,Alto_Serial,Effect_Serial FROM " & sales_db & " WHERE PackingCode = '" & MySqlHelper.EscapeString(packingNum) & "'"

        If DBQueryReader(DBCMD) Then
            For i = 0 To sqlDataQuery.Length - 1
                If PackData = String.Empty Then
                    PackData = sqlDataQuery(i)
                Else
                    PackData = PackData & "/" & sqlDataQuery(i)
                End If
            Next
            Return PackData
        Else
            Return "FAIL"
        End If
    End Function

    ''' <summary>
    ''' Clears shipment data from every order line that shares the selected row's order code, one
    ''' UPDATE per grid row, matching on order code and item code. Before clearing, cells 12 to 15
    ''' (invoice, packing, serial and weight in the 16-column layout) are joined with "/" and stored
    ''' in note. Returns False at the first failed update, with earlier lines already updated, and
    ''' True when all succeed.
    ''' </summary>
    Private Function OrderCodeDelete(RowNum As Integer) As Boolean
        Try
            Dim NoteData As String

            ' Scans every row except the last. If rows 0 and 2 carry the selected order code, two
            ' UPDATEs run.
            For i = 0 To dgvDataSearch.Rows.Count - 2
                If dgvDataSearch.Rows(i).Cells(0).Value = dgvDataSearch.Rows(RowNum).Cells(0).Value Then

                    ' Cells are joined with &, so an empty cell gives an empty part: missing
                    ' serial and weight give "I1/P1//".
                    NoteData = dgvDataSearch.Rows(i).Cells(12).Value & "/" & dgvDataSearch.Rows(i).Cells(13).Value & "/" & dgvDataSearch.Rows(i).Cells(14).Value & "/" & dgvDataSearch.Rows(i).Cells(15).Value

                    DBCMD = "UPDATE " & order_db & " SET " &
                        "Shipment_Date = NULL, " &
                        "Invoice_Number = NULL, " &
                        "Packing_Code = NULL, " &
                        "Serial_Number = NULL, " &
                        "Buy_Type = NULL, " &
                        "release_state = NULL, " &
                        "note = '" & MySqlHelper.EscapeString(NoteData) & "' WHERE Order_Code = '" & MySqlHelper.EscapeString(Convert.ToString(dgvDataSearch.Rows(i).Cells(0).Value)) & "' AND Item_Code = '" & MySqlHelper.EscapeString(Convert.ToString(dgvDataSearch.Rows(i).Cells(7).Value)) & "'"

                    If Not DBCommand(DBCMD) Then
                        Return False
                    End If
                End If
            Next
            Return True
        Catch ex As Exception
            MsgBox("오류 발생! :: " & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Lists packing records whose Data date falls in the label range, in the packing layout. Both
    ''' labels must parse as dates, checked with IsDate before any query. DATE_FORMAT reduces Data
    ''' to yyyy-MM-dd, so records from any time on the end day are included. Values are cut into
    ''' rows as in PackingData, so this SELECT list must also keep DgvColNameList order.
    ''' </summary>
    Private Sub btnpackDay_Click(sender As Object, e As EventArgs) Handles btnpackDay.Click
        dgvDataSearch.Rows.Clear()
        PackingColumns()

        Dim ColCounter As Short
        Dim CurColCount As Short = dgvDataSearch.ColumnCount
        Dim DgvList(CurColCount) As String
        Dim StDate As String = lbStDate.Text
        Dim EnDate As String = lbEnDate.Text
        ' OrElse stops at the first invalid label; nothing is queried and the grid stays empty
        ' under the packing columns.
        If Not IsDate(StDate) OrElse Not IsDate(EnDate) Then
            MessageBox.Show("날짜를 다시 입력 해주세요")
        Else
            DBCMD = "SELECT PackingCode, Data, Main_Product_SN, Set_Cnt, Mask5Cnt, Mask10Cnt, HairBandCnt, GelCnt, MiniGelCnt, AmpleCnt, CreamCnt, UmbrellaCnt, FenCnt, ChargerCnt, CableCnt, TonerCnt, CaseCnt, Case_PRO_Black, Case_PRO_Beige, Case_PRO_Red, Case_PRO_Pink, Case_MAX_Black, Case_MAX_Apr, Case_MAX_Mint, Case_MAX_Beige, Case_MAX_Purple, Case_PRO_SnakeBlakc, Case_MAX_SafBK_Cnt, Case_MAX_SafPp_Cnt, Case_MAX_Yellow, DustBagCnt, SoothingGelCnt, Carton0_Cnt, Carton1_Cnt, Carton2_Cnt, Carton3_Cnt, Carton4_Cnt, Carton5_Cnt, Carton6_Cnt, Shopbag_Cnt, CosShopbag_Cnt, KollagenCnt, KollagenSetCnt, Kollagen_PCnt, KollagenSet_PCnt, CleansingWaterCnt, TonerPadCnt, Hologram_1Cnt, Hologram_3Cnt, Hologram_5Cnt, Kollagen_Pe1Cnt, Kollagen_Pe3Cnt, Kollagen_Pe5Cnt, ATCircleCaseCnt, APSquareCaseCnt, Case_MAX_Peach, MasSoothingCnt, Case_MAX_SMintCnt, MeshPouchCnt, FirmingAmpCnt, HyaluronicAmpCnt, nightshotcnt, morningshotcnt, casemaxwoodicnt, Elicolltonercnt, Elicollampcnt, Elicollcreamcnt,Elihyaltonercnt,Elihyalampcnt,Elihyalcreamcnt,Dayshotcnt,Beautyshopbagcnt,Gummycnt,Stickjellycnt,Newyearbagcnt,emsbeltcnt,beltbagcnt,Dayshot2cnt,EtcCnt,Pro_Face_Serial,Pro_CT_FaceCnt,Pro_Eye_Serial,Pro_CT_EYE_Cnt,Pro_Body_Serial,Pro_CT_BodyCnt,Lux_Face_Serial,Lux_CT_FaceCnt,Lux_Eye_Serial,Lux_CT_EYE_Cnt,Lux_Body_Serial,Lux_CT_BodyCnt,MAXIMUM_SN,MAXIMUM_Cnt,Alpha_Set_Serial,Alpha_Set_Cnt,Alpha_Face_Serial,Alpha_Face_Cnt,Alpha_Eye_Serial,Alpha_Eye_Cnt,Alpha_Body_Serial,Alpha_Body_Cnt,Alto_Serial,Alto_Cnt,Effect_Serial,Effect_cnt,Weight FROM " & sales_db & " WHERE DATE_FORMAT(Data, '%Y-%m-%d') BETWEEN '" & StDate & "' AND '" & EnDate & "'"
            If DBQueryReader(DBCMD) Then
                For i = 0 To sqlDataQuery.Length - 1
                    ColCounter = i Mod CurColCount
                    DgvList(ColCounter) = sqlDataQuery(i)
                    If ColCounter = CurColCount - 1 Then
                        dgvDataSearch.Rows.Add(DgvList)
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub lbPack_Click(sender As Object, e As EventArgs) Handles lbPack.Click

    End Sub
End Class
