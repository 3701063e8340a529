-- The databases and tables that the SQL of MainForm reads and writes.
CREATE DATABASE IF NOT EXISTS telranorOrderDB CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS telranorTesterDB CHARACTER SET utf8mb4;

CREATE TABLE IF NOT EXISTS telranorOrderDB.telranorOrderTbl (
  Order_Code VARCHAR(100), Account_Name VARCHAR(100), Orderer_Name VARCHAR(100), Phone_Number VARCHAR(50),
  Address VARCHAR(255), Refer VARCHAR(255), Shipment_Date VARCHAR(10), Item_Code VARCHAR(100),
  Item_Name VARCHAR(255), Item_Count INT, Apply_Face INT, Apply_Eye INT, Invoice_Number VARCHAR(100),
  Packing_Code VARCHAR(100), Serial_Number VARCHAR(255), Buy_Type VARCHAR(50), release_state VARCHAR(50),
  note VARCHAR(1000)
) CHARACTER SET utf8mb4;

CREATE TABLE IF NOT EXISTS telranorTesterDB.telranorSalesPackingTbl (
  PackingCode VARCHAR(100), Data DATETIME, Weight VARCHAR(20), note VARCHAR(1000),
  Main_Product_SN VARCHAR(255), Pro_Face_Serial VARCHAR(255), Pro_Eye_Serial VARCHAR(255), Pro_Body_Serial VARCHAR(255),
  Lux_Face_Serial VARCHAR(255), Lux_Eye_Serial VARCHAR(255), Lux_Body_Serial VARCHAR(255), MAXIMUM_SN VARCHAR(255),
  Alpha_Set_Serial VARCHAR(255), Alpha_Face_Serial VARCHAR(255), Alpha_Eye_Serial VARCHAR(255), Alpha_Body_Serial VARCHAR(255),
  Alto_Serial VARCHAR(255), Effect_Serial VARCHAR(255), Main_FACE_SN VARCHAR(255), Main_EYE_SN VARCHAR(255),
  Set_Cnt INT, Mask5Cnt INT, Mask10Cnt INT, HairBandCnt INT, GelCnt INT, MiniGelCnt INT, AmpleCnt INT, CreamCnt INT,
  UmbrellaCnt INT, FenCnt INT, ChargerCnt INT, CableCnt INT, TonerCnt INT, CaseCnt INT, Case_PRO_Black INT, Case_PRO_Beige INT,
  Case_PRO_Red INT, Case_PRO_Pink INT, Case_MAX_Black INT, Case_MAX_Apr INT, Case_MAX_Mint INT, Case_MAX_Beige INT, Case_MAX_Purple INT, Case_PRO_SnakeBlakc INT,
  Case_MAX_SafBK_Cnt INT, Case_MAX_SafPp_Cnt INT, Case_MAX_Yellow INT, DustBagCnt INT, SoothingGelCnt INT, Carton0_Cnt INT, Carton1_Cnt INT, Carton2_Cnt INT,
  Carton3_Cnt INT, Carton4_Cnt INT, Carton5_Cnt INT, Carton6_Cnt INT, Shopbag_Cnt INT, CosShopbag_Cnt INT, KollagenCnt INT, KollagenSetCnt INT,
  Kollagen_PCnt INT, KollagenSet_PCnt INT, CleansingWaterCnt INT, TonerPadCnt INT, Hologram_1Cnt INT, Hologram_3Cnt INT, Hologram_5Cnt INT, Kollagen_Pe1Cnt INT,
  Kollagen_Pe3Cnt INT, Kollagen_Pe5Cnt INT, ATCircleCaseCnt INT, APSquareCaseCnt INT, Case_MAX_Peach INT, MasSoothingCnt INT, Case_MAX_SMintCnt INT, MeshPouchCnt INT,
  FirmingAmpCnt INT, HyaluronicAmpCnt INT, nightshotcnt INT, morningshotcnt INT, casemaxwoodicnt INT, Elicolltonercnt INT, Elicollampcnt INT, Elicollcreamcnt INT,
  Elihyaltonercnt INT, Elihyalampcnt INT, Elihyalcreamcnt INT, Dayshotcnt INT, Beautyshopbagcnt INT, Gummycnt INT, Stickjellycnt INT, Newyearbagcnt INT,
  emsbeltcnt INT, beltbagcnt INT, Dayshot2cnt INT, EtcCnt INT, Pro_CT_FaceCnt INT, Pro_CT_EYE_Cnt INT, Pro_CT_BodyCnt INT, Lux_CT_FaceCnt INT,
  Lux_CT_EYE_Cnt INT, Lux_CT_BodyCnt INT, MAXIMUM_Cnt INT, Alpha_Set_Cnt INT, Alpha_Face_Cnt INT, Alpha_Eye_Cnt INT, Alpha_Body_Cnt INT, Alto_Cnt INT,
  Effect_cnt INT
) CHARACTER SET utf8mb4;

CREATE TABLE IF NOT EXISTS telranorTesterDB.telranorProdList (
  ItemCode VARCHAR(100), ModelNum INT, TypeNum INT, ColorNum INT
) CHARACTER SET utf8mb4;

CREATE TABLE IF NOT EXISTS telranorTesterDB.telranorComponentTbl (
  ItemCode VARCHAR(100), ProdCode INT
) CHARACTER SET utf8mb4;
