-- EXPORT4: the current EMS database (D:\JMKEMS\EXPORT4.MDF in the code).
-- Tables and columns as the program's SQL reads and writes them; the view EX_Q1 as
-- VIEW_SET.VIEWSET (ixrilio_Module.vb) creates it; one Supervisor user for the first login.
-- Statements are separated by lines holding GO.

CREATE TABLE [dbo].[COMPFILE] (
    [COMP_NAME] nvarchar(200) NULL,
    [COMP_ADD] nvarchar(max) NULL,
    [COMP_HEAD] nvarchar(max) NULL,
    [COMP_FOOT] nvarchar(max) NULL,
    [COMPCODE] nvarchar(50) NULL,
    [COMP_PLACE] nvarchar(100) NULL,
    [COMP_PASS] nvarchar(50) NULL,
    [COMP_LOG] nvarchar(200) NULL
)
GO

CREATE TABLE [dbo].[UFILE] (
    [UNAME] nvarchar(50) NULL,
    [UROLE] nvarchar(50) NULL,
    [UPASS] nvarchar(50) NULL
)
GO

-- Module1.MYSETUP reads SELECT * FROM SETUP (nothing calls it); no code names a column of
-- SETUP, so it holds one placeholder column.
CREATE TABLE [dbo].[SETUP] (
    [SETUP_NAME] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[SERMAST] (
    [CODE] nvarchar(50) NULL,
    [NAME] nvarchar(200) NULL,
    [TYPE] nvarchar(50) NULL,
    [SER_COMPCODE] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[DMAST] (
    [DOC_NAME] nvarchar(200) NULL,
    [DOC_PRINTNAME] nvarchar(100) NULL,
    [DOC_FILENAME] nvarchar(200) NULL
)
GO

CREATE TABLE [dbo].[MFILE] (
    [MNAME] nvarchar(200) NULL,
    [MADDRESS] nvarchar(max) NULL,
    [TYPE] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[EXPORT_MAIN] (
    [EXPORT_COMP_CODE] nvarchar(50) NULL,
    [EXPORT_SER] nvarchar(50) NULL,
    [EXPORT_SCN] int NULL,
    [INV_NO] nvarchar(100) NULL,
    [INV_DATE] datetime NULL,
    [LC_ORDER_NO] nvarchar(100) NULL,
    [EXPORTER_REF] nvarchar(100) NULL,
    [EXPORTER] nvarchar(200) NULL,
    [EXPORTER_ADD] nvarchar(max) NULL,
    [BUYER_NAME] nvarchar(200) NULL,
    [BUYER_ADD] nvarchar(max) NULL,
    [CONSI_NAME] nvarchar(200) NULL,
    [CONSI_ADD] nvarchar(max) NULL,
    [NOTIFY_1] nvarchar(200) NULL,
    [NOTIFY_1_ADD] nvarchar(max) NULL,
    [NOTIFY_2] nvarchar(200) NULL,
    [NOTYFY_2_ADD] nvarchar(max) NULL,
    [LC_OP_BANK_NAME] nvarchar(200) NULL,
    [LC_OP_BANK_ADD] nvarchar(max) NULL,
    [AGENT_NAME] nvarchar(200) NULL,
    [AGENT_ADD] nvarchar(max) NULL,
    [LC_ADV_BANK_NAME] nvarchar(200) NULL,
    [LC_ADV_BANK_ADD] nvarchar(max) NULL,
    [PAYMENT_TERM] nvarchar(max) NULL,
    [DRAFT1] nvarchar(max) NULL,
    [DRAFT2] nvarchar(max) NULL,
    [DECL_ON_INV] nvarchar(max) NULL,
    [DECL_C_ORIGIN] nvarchar(max) NULL,
    [BL_INST] nvarchar(max) NULL,
    [LC_AMOUNT] decimal(18,2) NULL,
    [AGENT_COM_RATE] decimal(18,4) NULL,
    [CURRENCY_TYPE] nvarchar(50) NULL,
    [LC_WEIGHT_TEXT] nvarchar(200) NULL,
    [SHIP_MARK] nvarchar(500) NULL,
    [SHIP_LINE_NAME] nvarchar(200) NULL,
    [SHIP_LINE_ADD] nvarchar(max) NULL,
    [PORT_AGENT_NAME] nvarchar(200) NULL,
    [PORT_AGENT_ADD] nvarchar(max) NULL,
    [CLR_AGENT_NAME] nvarchar(200) NULL,
    [CLR_AGENT_ADD] nvarchar(max) NULL,
    [PRE_CARRAGE_BY] nvarchar(200) NULL,
    [PLACE_OF_RCPT] nvarchar(200) NULL,
    [VESSEL_NO] nvarchar(200) NULL,
    [PORT_OF_LOADING] nvarchar(200) NULL,
    [PORT_OF_DISCHARGE] nvarchar(200) NULL,
    [FINAL_DESTINATION] nvarchar(200) NULL,
    [COUNTRY_OF_ORIGIN] nvarchar(200) NULL,
    [FINAL_DEST] nvarchar(200) NULL,
    [BL_NO] nvarchar(100) NULL,
    [BL_DATE] datetime NULL,
    [GR_FORM_NO] nvarchar(100) NULL,
    [NO_OF_CONT] int NULL,
    [FREIGHT_RATE] decimal(18,2) NULL,
    [THC] decimal(18,2) NULL,
    [INV_AMOUNT] decimal(18,2) NULL,
    [APEDA_RCNO] nvarchar(100) NULL,
    [APEDA_RCDATE] datetime NULL,
    [APEDA_RCQTY] decimal(18,3) NULL,
    [FRT_CONV_RATE] decimal(18,4) NULL,
    [FRT_AMT_DOL] decimal(18,2) NULL,
    [FRT_AMT_RS] decimal(18,2) NULL,
    [SHIPPING_BILL_NO] nvarchar(100) NULL,
    [CUSTOM_SECURITY_NO] nvarchar(100) NULL,
    [MOISTURE] decimal(18,2) NULL,
    [BROKEN] decimal(18,2) NULL,
    [DAMAGE] decimal(18,2) NULL,
    [OTHERGRAIN] decimal(18,2) NULL,
    [LENGTHH] decimal(18,2) NULL,
    [LBRATIO] decimal(18,2) NULL,
    [bef_1] nvarchar(max) NULL,
    [bef_2] nvarchar(max) NULL,
    [bef_3] nvarchar(max) NULL,
    [bef_4] nvarchar(max) NULL,
    [INS_COMP_NAME] nvarchar(200) NULL,
    [INS_COMP_ADD] nvarchar(max) NULL,
    [INS_POL_NO] nvarchar(100) NULL,
    [ADV_AMT] decimal(18,2) NULL,
    [LOTH_TXT] nvarchar(200) NULL,
    [LOTH_AMT] decimal(18,2) NULL,
    [DECL_ON_PACK] nvarchar(max) NULL,
    [CONSI_TYPE] nvarchar(50) NULL,
    [INS_RATE] decimal(18,4) NULL,
    [INS_AMT_DOL] decimal(18,2) NULL,
    [PACK_MODE] nvarchar(200) NULL,
    [LC_VALID] datetime NULL,
    [SHIP_VALID] datetime NULL,
    [DECL_OF_REMITANCE] nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[EXPORT_ITEM] (
    [EXPORT_COMP_CODE] nvarchar(50) NULL,
    [IT_SRL] int NULL,
    [IT_DESC] nvarchar(500) NULL,
    [IT_PACK] nvarchar(500) NULL,
    [IT_NO_OF_BAGS] int NULL,
    [IT_NET_WT_PER_BAG] decimal(18,3) NULL,
    [IT_GROSS_WT_PER_BAG] decimal(18,3) NULL,
    [IT_TARE_WT_PER_BAG] decimal(18,3) NULL,
    [IT_NET_WT] decimal(18,3) NULL,
    [IT_GROSS_WT] decimal(18,3) NULL,
    [IT_TARE_WT] decimal(18,3) NULL,
    [IT_RATE] decimal(18,2) NULL,
    [IT_AMOUNT] decimal(18,2) NULL,
    [EXPORT_SER] nvarchar(50) NULL,
    [EXPORT_SCN] int NULL,
    [EXPORT_MAINBIL] nvarchar(100) NULL
)
GO

CREATE TABLE [dbo].[EXPORT_CONT] (
    [EXPORT_COMP_CODE] nvarchar(50) NULL,
    [EXPORT_SER] nvarchar(50) NULL,
    [EXPORT_SCN] int NULL,
    [EXPORT_MAINBIL] nvarchar(100) NULL,
    [C_SRL] int NULL,
    [C_CONTNO] nvarchar(100) NULL,
    [C_SEALNO] nvarchar(100) NULL,
    [C_BAGS] int NULL
)
GO

CREATE TABLE [dbo].[EXPORT_BSET] (
    [EXPORT_COMP_CODE] nvarchar(50) NULL,
    [EXPORT_SER] nvarchar(50) NULL,
    [EXPORT_SCN] int NULL,
    [EXPORT_MAINBIL] nvarchar(100) NULL,
    [BS_SRL] int NULL,
    [BS_DOC] nvarchar(200) NULL,
    [BS_ORG] int NULL,
    [BS_DUP] int NULL
)
GO

CREATE TABLE [dbo].[EXPORT_NGO] (
    [EXPORT_COMP_CODE] nvarchar(50) NULL,
    [INV_NO] nvarchar(100) NULL,
    [BANK_FBN_NO] nvarchar(100) NULL,
    [BANK_FBNDATE] datetime NULL,
    [BANK_TXN_TYPE] nvarchar(50) NULL,
    [BANK_EX_RATE] decimal(18,4) NULL,
    [BANK_FOB_VALUE_RS] decimal(18,2) NULL,
    [BANK_INS_PRE_RS] decimal(18,2) NULL,
    [BANK_TOTAL_AMT_IN_RS] decimal(18,2) NULL,
    [BANK_INTEREST] decimal(18,2) NULL,
    [BANK_P_T_EXP] decimal(18,2) NULL,
    [BANK_COMM] decimal(18,2) NULL,
    [BANK_NET_AMOUNT] decimal(18,2) NULL,
    [COM_EX_RATE] decimal(18,4) NULL,
    [COM_BANK_TT_DD] nvarchar(50) NULL,
    [COM_DATE] datetime NULL,
    [COM_AMT_IN_DOL] decimal(18,2) NULL,
    [COM_AMT_IN_RS] decimal(18,2) NULL,
    [DEPB_CLAIM] nvarchar(50) NULL,
    [DEPB_LIC_NO] nvarchar(100) NULL,
    [DEPB_AMT] decimal(18,2) NULL,
    [DEPB_LIC_DATE] datetime NULL,
    [TERM_NO_OF_DAYS] int NULL,
    [TERM_DUE_DATE] datetime NULL,
    [TERM_RATE_OF_INT] decimal(18,4) NULL,
    [ECGC_DECL] nvarchar(50) NULL,
    [FB_ACEPT] nvarchar(50) NULL,
    [TXN_TYPE] nvarchar(50) NULL,
    [CONSI_TYPE] nvarchar(50) NULL,
    [CONSI_INS_CERT_NO] nvarchar(100) NULL,
    [CONSI_INS_CERT_DATE] datetime NULL,
    [CONSI_INS_VALUE] decimal(18,2) NULL,
    [CONSI_INS_AMT] decimal(18,2) NULL,
    [CONSI_INS_RATE] decimal(18,4) NULL,
    [CONSI_INS_PREMIUM] decimal(18,2) NULL,
    [SHIP_DATE] datetime NULL,
    [SHIP_LET_EX_DATE] datetime NULL,
    [SHIP_EX_RATE] decimal(18,4) NULL,
    [SHIP_COM_DOL] decimal(18,2) NULL,
    [SHIP_FOB_VALUE] decimal(18,2) NULL,
    [SHIP_FRT_RS] decimal(18,2) NULL,
    [SHIP_INS_PREMIUM] decimal(18,2) NULL,
    [SHIP_TOTAL_RS] decimal(18,2) NULL,
    [PAYR_TYPE] nvarchar(50) NULL,
    [PAYR_DATE] datetime NULL,
    [PAYR_AMT_DOL] decimal(18,2) NULL,
    [PAYR_AMT_RS] decimal(18,2) NULL,
    [PAYR_LESS_RELSED_DOL] decimal(18,2) NULL,
    [PAYR_LESS_RELSED_RS] decimal(18,2) NULL,
    [PAYR_REMARKS] nvarchar(max) NULL,
    [SHIPMENT_TXN_TYPE] nvarchar(50) NULL,
    [CUSTOM_CL_TYPE] nvarchar(50) NULL,
    [FBN_NGO_BANK] nvarchar(200) NULL,
    [FBN_NGO_BANK_ADD] nvarchar(max) NULL,
    [BRC_DATE] datetime NULL,
    [BRC_PLACE] nvarchar(100) NULL,
    [BRC_NAME] nvarchar(200) NULL,
    [BRC_DESIG] nvarchar(100) NULL,
    [BRC_ADDRESS] nvarchar(max) NULL,
    [BRC_FAX] nvarchar(50) NULL,
    [BRC_PHONE] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[PI_MAIN] (
    [PI_COMP_CODE] nvarchar(50) NULL,
    [PI_SER] nvarchar(50) NULL,
    [PI_NO] int NULL,
    [PI_DATE] datetime NULL,
    [PI_EXPORT_NAME] nvarchar(200) NULL,
    [PI_EXPORT_ADD] nvarchar(max) NULL,
    [PI_CONSI_NAME] nvarchar(200) NULL,
    [PI_CONSI_ADD] nvarchar(max) NULL,
    [PI_PMT_TERM] nvarchar(max) NULL,
    [PI_PORT_OF_DISCH] nvarchar(200) NULL,
    [PI_HEADNAME] nvarchar(200) NULL,
    [PI_QTY_IN] nvarchar(50) NULL,
    [PI_CUR_IN] nvarchar(50) NULL,
    [PI_REMARKS] nvarchar(max) NULL,
    [PI_MAINBIL] nvarchar(100) NULL
)
GO

CREATE TABLE [dbo].[PI_TRAN] (
    [PI_COMP_CODE] nvarchar(50) NULL,
    [PI_SER] nvarchar(50) NULL,
    [PI_NO] int NULL,
    [PI_SRL] int NULL,
    [PI_DESC] nvarchar(500) NULL,
    [PI_BRAND] nvarchar(500) NULL,
    [PI_QTY] decimal(18,3) NULL,
    [PI_RATE] decimal(18,2) NULL,
    [PI_AMT] decimal(18,2) NULL
)
GO

-- EX_Q1: the text VIEW_SET.VIEWSET sends, verbatim (CONSI_TYPE of EXPORT_NGO comes out as Expr1).
CREATE VIEW [dbo].[EX_Q1] AS SELECT dbo.EXPORT_MAIN.*, dbo.EXPORT_NGO.BANK_FBN_NO, dbo.EXPORT_NGO.BANK_FBNDATE, dbo.EXPORT_NGO.BANK_TXN_TYPE, dbo.EXPORT_NGO.BANK_EX_RATE, dbo.EXPORT_NGO.BANK_FOB_VALUE_RS, dbo.EXPORT_NGO.BANK_INS_PRE_RS,dbo.EXPORT_NGO.BANK_TOTAL_AMT_IN_RS, dbo.EXPORT_NGO.BANK_INTEREST, dbo.EXPORT_NGO.BANK_P_T_EXP, dbo.EXPORT_NGO.BANK_COMM,dbo.EXPORT_NGO.BANK_NET_AMOUNT, dbo.EXPORT_NGO.COM_EX_RATE, dbo.EXPORT_NGO.COM_BANK_TT_DD, dbo.EXPORT_NGO.COM_DATE,dbo.EXPORT_NGO.COM_AMT_IN_DOL, dbo.EXPORT_NGO.COM_AMT_IN_RS, dbo.EXPORT_NGO.DEPB_CLAIM, dbo.EXPORT_NGO.DEPB_LIC_NO,dbo.EXPORT_NGO.DEPB_AMT, dbo.EXPORT_NGO.DEPB_LIC_DATE, dbo.EXPORT_NGO.TERM_NO_OF_DAYS, dbo.EXPORT_NGO.TERM_DUE_DATE,dbo.EXPORT_NGO.TERM_RATE_OF_INT, dbo.EXPORT_NGO.ECGC_DECL, dbo.EXPORT_NGO.FB_ACEPT, dbo.EXPORT_NGO.TXN_TYPE,dbo.EXPORT_NGO.CONSI_TYPE AS Expr1, dbo.EXPORT_NGO.CONSI_INS_CERT_NO, dbo.EXPORT_NGO.CONSI_INS_CERT_DATE,dbo.EXPORT_NGO.CONSI_INS_VALUE, dbo.EXPORT_NGO.CONSI_INS_AMT, dbo.EXPORT_NGO.CONSI_INS_RATE, dbo.EXPORT_NGO.CONSI_INS_PREMIUM,dbo.EXPORT_NGO.SHIP_DATE, dbo.EXPORT_NGO.SHIP_LET_EX_DATE, dbo.EXPORT_NGO.SHIP_EX_RATE, dbo.EXPORT_NGO.SHIP_COM_DOL,dbo.EXPORT_NGO.SHIP_FOB_VALUE, dbo.EXPORT_NGO.SHIP_FRT_RS, dbo.EXPORT_NGO.SHIP_INS_PREMIUM, dbo.EXPORT_NGO.SHIP_TOTAL_RS,dbo.EXPORT_NGO.PAYR_TYPE, dbo.EXPORT_NGO.PAYR_DATE, dbo.EXPORT_NGO.PAYR_AMT_DOL, dbo.EXPORT_NGO.PAYR_AMT_RS,dbo.EXPORT_NGO.PAYR_LESS_RELSED_DOL, dbo.EXPORT_NGO.PAYR_LESS_RELSED_RS, dbo.EXPORT_NGO.PAYR_REMARKS,dbo.EXPORT_NGO.SHIPMENT_TXN_TYPE, dbo.EXPORT_NGO.CUSTOM_CL_TYPE, dbo.EXPORT_NGO.FBN_NGO_BANK, dbo.EXPORT_NGO.FBN_NGO_BANK_ADD,dbo.EXPORT_NGO.BRC_DATE, dbo.EXPORT_NGO.BRC_PLACE, dbo.EXPORT_NGO.BRC_NAME, dbo.EXPORT_NGO.BRC_DESIG, dbo.EXPORT_NGO.BRC_ADDRESS,dbo.EXPORT_NGO.BRC_FAX, dbo.EXPORT_NGO.BRC_PHONE FROM dbo.EXPORT_MAIN LEFT OUTER JOIN dbo.EXPORT_NGO ON dbo.EXPORT_MAIN.INV_NO = dbo.EXPORT_NGO.INV_NO AND dbo.EXPORT_MAIN.EXPORT_COMP_CODE = dbo.EXPORT_NGO.EXPORT_COMP_CODE
GO

-- The first Supervisor: UNAME ADMIN, password ADMIN stored as Module1.PASS_CNVT stores it,
-- Chr(Asc(c) + 100 + i) for the i-th character: Chr(166) Chr(170) Chr(180) Chr(177) Chr(183),
-- which VB's Chr gives (code page 1252) as U+00A6 U+00AA U+00B4 U+00B1 U+00B7.
INSERT INTO [dbo].[UFILE] ([UNAME], [UROLE], [UPASS]) VALUES (N'ADMIN', N'Supervisor', N'¦ª´±·')
GO
