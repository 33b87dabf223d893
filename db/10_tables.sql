-- Every table the program reads or writes, and the view CS_INVOICE_NEW_ALL, as the code names
-- them (db-inventory §1). Names are unquoted, so any spelling the code uses reaches them; only the
-- column "Default" of CS_Report_Param is quoted, being a reserved word. Flags hold '*' or NULL.
-- Later files add procedures, seed rows and the columns their screens need.

-- Configuration and system
CREATE TABLE CS_ACCOUNT_BRANCH (
    ACC_BRANCH_CODE varchar(10) PRIMARY KEY,
    BRANCH_CODE varchar(10),
    BRANCH_NAME_ENG varchar(100),
    USE_FLAG varchar(1),
    HEADOFFICE_FLAG varchar(1),
    FREEZONE_FLAG varchar(1)
);

CREATE TABLE CS_LOV_MASTER (
    PARAM varchar(30) PRIMARY KEY,
    VALUE varchar(100)
);

CREATE TABLE CS_YEARMONTH_LOCK (
    LOCK_YEAR int,
    LOCK_MONTH int,
    LOCK_FLAG varchar(1),
    ACCOUNT_LOCK_FLAG varchar(1),
    USER_ID varchar(50),
    UPDATE_DATE timestamp,
    PRIMARY KEY (LOCK_YEAR, LOCK_MONTH)
);

CREATE TABLE CS_REPORT (
    REPORT_ID varchar(30) PRIMARY KEY,
    REPORT_DESC varchar(200) NOT NULL
);

CREATE TABLE CS_Report_Param (
    Report_id varchar(30) REFERENCES CS_REPORT,
    Param_id varchar(50),
    Param_Name varchar(100),
    Param_desc varchar(200),
    Param_no int,
    Require_Valid varchar(1) NOT NULL,
    Cal_Pattern varchar(20),
    "Default" varchar(100),
    Range_Valid_From varchar(100),
    Range_Valid_To varchar(100),
    PRIMARY KEY (Report_id, Param_id)
);

-- Customers and credit
CREATE TABLE CS_CUSTOMER (
    CUST_CODE varchar(20) PRIMARY KEY,
    CUST_NAME varchar(200) NOT NULL,
    CUST_NAME_THA varchar(200),
    OFFICE varchar(100),
    ADDRESS1 varchar(200),
    ADDRESS2 varchar(200),
    CANCEL_FLAG varchar(1),
    CPO_FLAG varchar(1),
    VAT_RATE numeric,
    CUST_DATA1 varchar(100),
    CREDIT int,
    CREDIT_LINE numeric(18,2),
    ROUNDWT_FLAG varchar(1)
);

CREATE TABLE CS_CUSTOMER_CREDIT (
    CUST_CODE varchar(20) PRIMARY KEY,
    CREDIT_TERM int,
    CREDIT_LINE numeric(18,2),
    PAYMENT_DAY int,
    DELIVERY_MONTH_OPTION varchar(2),
    SKIP_HOLIDAY_OPTION varchar(2),
    OLD_AR_AMT numeric(18,2),
    USER_ID varchar(50),
    UPDATE_DATE timestamp
);

-- Sales documents
CREATE TABLE CS_DO (
    DO_NO varchar(20) PRIMARY KEY,
    DO_TYPE varchar(1),
    DO_DATE timestamp,
    OUT_DATE timestamp,
    DUE_DATE timestamp,
    CONTRACT_NO varchar(30),
    ORDER_NO varchar(30),
    CUST_PO_NO varchar(30),
    CUST_CODE varchar(20),
    SALEMAN varchar(50),
    REMARKS varchar(255),
    SEND_REM varchar(255),
    VAT_NO varchar(20),
    CONSIGN_FLAG varchar(1),
    CANCEL_FLAG varchar(1),
    DO_FLAG varchar(1),
    INV_FLAG varchar(1),
    SERVICE_FLAG varchar(1),
    TRAN_FLAG varchar(1),
    USER_ID varchar(50),
    UPDATE_TIME timestamp
);

CREATE TABLE CS_DO_ITEM (
    DO_NO varchar(20),
    ITEM smallint,
    PACK_NO varchar(30),
    MAT_NO varchar(30),
    DO_QTY numeric(18,3),
    DO_WT numeric(18,3),
    UNIT_PRICE numeric(18,4),
    UNIT_PRICE_TYPE varchar(3),
    MAT_CODE varchar(10),
    SIZE varchar(50),
    CANCEL_FLAG varchar(1),
    PRIMARY KEY (DO_NO, ITEM)
);

CREATE TABLE CS_INVOICE (
    INV_NO varchar(20) PRIMARY KEY,
    INV_DATE timestamp,
    DUE_DATE timestamp,
    CUST_CODE varchar(20),
    INV_AMT numeric(18,2),
    BOI varchar(20),
    VAT_PCT numeric,
    REMARK varchar(255),
    CONSIGN_FLAG varchar(1),
    CANCEL_FLAG varchar(1),
    USER_ID varchar(50),
    UPDATE_DATE timestamp
);

CREATE TABLE CS_INVOICE_ITEM (
    INV_NO varchar(20),
    ITEM smallint,
    PACK_NO varchar(30),
    MAT_NO varchar(30),
    DO_QTY numeric(18,3),
    DO_WT numeric(18,3),
    INV_QTY numeric(18,3),
    INV_WT numeric(18,3),
    PRICE numeric(18,4),
    INV_AMT numeric(18,2),
    MAT_CODE varchar(10),
    PRC_TYPE varchar(1),
    SIZE varchar(50),
    CANCEL_FLAG varchar(1),
    PRIMARY KEY (INV_NO, ITEM)
);

CREATE TABLE CS_GEN_INVOICE (
    INV_NO varchar(20) PRIMARY KEY,
    VAT_NO varchar(20),
    INV_DATE timestamp,
    VAT_PCT numeric,
    ORDER_NO varchar(30),
    INV_AMT numeric(18,2),
    VAT_AMT numeric(18,2),
    DEPOSIT_AMT numeric(18,2),
    YEAR int,
    MONTH int,
    CUST_CODE varchar(20),
    CUST_NAME varchar(200),
    THAI_NAME varchar(200),
    ADDRESS1 varchar(200),
    ADDRESS2 varchar(200),
    REMARK varchar(255),
    COMMISSION_FLAG varchar(1),
    SCRAP_FLAG varchar(1),
    SALE_PART_FLAG varchar(1),
    CANCEL_FLAG varchar(1),
    USER_ID varchar(50),
    UPDATE_DATE timestamp
);

CREATE TABLE CS_GEN_INVOICE_ITEM (
    INV_NO varchar(20),
    ITEM int,
    DESCRPT varchar(255),
    INV_AMT numeric(18,2),
    INV_QTY numeric(18,3),
    INV_PRICE numeric(18,4),
    PRIMARY KEY (INV_NO, ITEM)
);

-- The document register: one row per invoice ('1'), general invoice ('2'), debit note ('3') and
-- credit note ('4') of a branch.
CREATE TABLE CS_INVOICE_NEW (
    TRANS_NO varchar(20),
    TRANS_TYPE varchar(1),
    BRANCH_CODE varchar(10),
    CUST_CODE varchar(20),
    TRANS_AMT numeric(18,2),
    VAT_AMT numeric(18,2),
    BILL_NO varchar(20),
    LOCK_FLAG varchar(1),
    CANCEL_FLAG varchar(1),
    RCV_FLAG varchar(1),
    PRIMARY KEY (TRANS_TYPE, TRANS_NO, BRANCH_CODE)
);

-- The register of every branch.
CREATE VIEW CS_INVOICE_NEW_ALL AS SELECT * FROM CS_INVOICE_NEW;

CREATE TABLE CS_DN_CN (
    DC_NO varchar(20) PRIMARY KEY,
    DC_DATE timestamp,
    VAT_NO varchar(20),
    VAT_PCT numeric,
    CONSIGN_FLAG varchar(1),
    NIL_FLAG varchar(1),
    FLAG varchar(1),
    CUST_CODE varchar(20),
    CUST_NAME varchar(200),
    TNAME varchar(200),
    ADDRESS1 varchar(200),
    ADDRESS2 varchar(200),
    DESCRPT1 varchar(255),
    DESCRPT2 varchar(255),
    REM1 varchar(255),
    REM2 varchar(255),
    TOTAL_CAMT numeric(18,2),
    VAT numeric(18,2),
    DC_AMT numeric(18,2),
    CANCEL_FLAG varchar(1),
    USER_ID varchar(50),
    UPDATE_DATE timestamp
);

CREATE TABLE CS_DN_CN_ITEM (
    DC_NO varchar(20),
    ITEM int,
    INV_NO varchar(20),
    VAT_NO varchar(20),
    MAT_CODE varchar(10),
    SIZE varchar(50),
    QTY numeric(18,3),
    WT numeric(18,3),
    PRC_TYPE varchar(1),
    PRICE numeric(18,4),
    OAMT numeric(18,2),
    NAMT numeric(18,2),
    CAMT numeric(18,2),
    PRIMARY KEY (DC_NO, ITEM)
);

-- Billing and receipts
CREATE TABLE CS_BILL_TYPE (
    BILL_TYPE varchar(10) PRIMARY KEY,
    BILL_REM varchar(255),
    OPTION1 varchar(50),
    DAY_FROM int,
    DAY_TO int,
    USER_ID varchar(50),
    UPDATE_DATE timestamp
);

CREATE TABLE CS_BILL_CUSTOMER (
    BILL_TYPE varchar(10),
    ITEM int,
    CUST_CODE varchar(20),
    PRIMARY KEY (BILL_TYPE, CUST_CODE)
);

CREATE TABLE CS_BILLING (
    BILL_NO varchar(20) PRIMARY KEY,
    BILL_DATE timestamp,
    BILL_TYPE varchar(10),
    CUST_CODE varchar(20),
    CANCEL_FLAG varchar(1)
);

CREATE TABLE CS_BILL_ITEM (
    BILL_NO varchar(20),
    BILL_ITEM int,
    BRANCH_CODE varchar(10),
    TRANS_TYPE varchar(1),
    TRANS_NO varchar(20),
    CUST_CODE varchar(20),
    PRIMARY KEY (BILL_NO, BILL_ITEM)
);

CREATE TABLE CS_RECEIVE (
    RCV_NO varchar(20) PRIMARY KEY,
    RCV_DATE timestamp,
    CUST_CODE varchar(20),
    BILL_NO varchar(20),
    RCV_AMT numeric(18,2),
    CHEQUE_AMT numeric(18,2),
    ADJUST_AMT numeric(18,2),
    REMARK varchar(255),
    RCV_FLAG varchar(1),
    CANCEL_FLAG varchar(1),
    USER_ID varchar(50),
    UPDATE_DATE timestamp
);

-- Materials and stock
CREATE TABLE CS_MATERIAL (
    MAT_CODE varchar(10) PRIMARY KEY,
    MAT_ABV varchar(5),
    MAT_KIND varchar(50),
    MAT_TYPE varchar(50),
    MAT_SPEC varchar(50),
    MAT_THICK varchar(10),
    REMARKS varchar(255),
    USER_ID varchar(50),
    UPDATE_TIME timestamp,
    CANCEL_FLAG varchar(1),
    CANCEL_DATE timestamp,
    LOGO_ID1 varchar(1),
    LOGO_ID2 varchar(1),
    LOGO_ID3 varchar(1)
);

CREATE TABLE CS_FACTORY_SUPPLY (
    MC_CODE varchar(20) PRIMARY KEY,
    COST_RATIO numeric,
    USER_ID varchar(50),
    UPDATE_TIME timestamp
);

CREATE TABLE CS_Import_Type (
    import_type numeric(1) PRIMARY KEY,
    import_desc varchar(100)
);

CREATE TABLE CS_Mother_Coil (
    mat_no varchar(30) PRIMARY KEY,
    last_item int,
    in_flag varchar(1),
    out_flag varchar(1),
    rewind_flag varchar(1),
    consign_flag varchar(1),
    cancel_flag varchar(1),
    in_type varchar(10),
    in_no varchar(30),
    in_no2 varchar(30),
    order_no varchar(30),
    contract_no varchar(30),
    lc_no varchar(30),
    coil_no varchar(30),
    heat_no varchar(30),
    maker_code varchar(20),
    grade varchar(30),
    vssl_name varchar(100),
    cert_no varchar(30),
    jis_no varchar(30),
    size varchar(50),
    remark varchar(255),
    do_no varchar(20),
    hrb varchar(30),
    wh_code varchar(10),
    user_id varchar(50),
    in_date timestamp,
    wl_date timestamp,
    cert_date timestamp,
    out_date timestamp,
    mat_date timestamp,
    update_time timestamp,
    unit_price_thb numeric(18,4),
    unit_price_usd numeric(18,4),
    od numeric(18,3),
    id numeric(18,3),
    in_qty numeric(18,3),
    in_wt numeric(18,3),
    st_area numeric(18,3),
    remain_qty numeric(18,3),
    remain_wt numeric(18,3),
    p_remain_qty numeric(18,3),
    p_remain_wt numeric(18,3),
    import_type numeric(1),
    mat_code varchar(10)
);

CREATE TABLE CS_Finish_Goods (
    pack_no varchar(30) PRIMARY KEY,
    grade varchar(30),
    mat_no varchar(30),
    order_no varchar(30),
    contract_no varchar(30),
    coil_no varchar(30),
    in_mc varchar(20),
    part_code varchar(30),
    cust_code varchar(20),
    skid_size varchar(30),
    in_no varchar(30),
    in_type varchar(10),
    mat_code varchar(10),
    size varchar(50),
    out_no varchar(30),
    out_mc varchar(20),
    out_type varchar(10),
    remark varchar(255),
    new_mat varchar(30),
    new_spec varchar(50),
    new_size varchar(50),
    wh_code varchar(10),
    user_id varchar(50),
    due_date timestamp,
    in_date timestamp,
    out_date timestamp,
    update_time timestamp,
    od numeric(18,3),
    id numeric(18,3),
    in_qty numeric(18,3),
    in_wt numeric(18,3),
    st_area numeric(18,3),
    out_qty numeric(18,3),
    out_wt numeric(18,3),
    remain_qty numeric(18,3),
    remain_wt numeric(18,3),
    new_qty numeric(18,3),
    new_wt numeric(18,3),
    in_flag varchar(1),
    out_flag varchar(1),
    consign_flag varchar(1),
    chgspec_flag varchar(1),
    split_flag varchar(1),
    new_flag varchar(1),
    cancel_flag varchar(1)
);

CREATE TABLE CS_Sequence_Config (
    sequence_name varchar(30) PRIMARY KEY,
    symbol1 varchar(1)
);

CREATE TABLE CS_Internal_DO (
    do_no varchar(20) PRIMARY KEY,
    do_date timestamp
);

-- Work tables of the CSR038 export
CREATE TABLE TMP038_MASTER_RESULT (
    SEQ_NO varchar(255),
    MAT_GROUP varchar(30),
    RECUT_LEVEL int,
    CONTRACT_NO varchar(30),
    HEAT_NO varchar(30),
    ROOT_MAT_NO varchar(30),
    MAT_NO varchar(30),
    PLANNING_NO varchar(30),
    ITEM int,
    PARENT_MAT_NO varchar(30),
    PARENT_CUTTING_NO varchar(30),
    CUST_CODE varchar(20),
    SIZE varchar(50),
    MAT_SPEC varchar(50),
    MAT_ABV varchar(5),
    IN_WT numeric(18,3),
    BF_WT numeric(18,3),
    OUT_WT numeric(18,3),
    SCRAP numeric(18,3),
    ADJUST_WT numeric(18,3)
);

CREATE TABLE TMP038_DETAIL2 (
    SEQ_NO varchar(255),
    CUTTING_NO varchar(30),
    PACK_NO varchar(30),
    SIZE varchar(50),
    IN_QTY numeric(18,3),
    IN_WT numeric(18,3),
    REMAIN_QTY numeric(18,3),
    REMAIN_WT numeric(18,3),
    OUT_DATE timestamp,
    OUT_NO varchar(30),
    REMARK varchar(255),
    ORDER_TYPE varchar(10)
);
