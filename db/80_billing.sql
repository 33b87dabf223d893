-- Billing notes, receipts and credit terms: the procedures of the screens PELNODEX33, 33C, 34, 36, 39,
-- 40B, 40R, 90, REF016 and REF016_2 (the view CS_INVOICE_NEW_ALL is in 10_tables.sql), and rows to
-- work on. A procedure NAME is a function NAME(p jsonb) that reads its parameters as p->>'NAME'; an
-- output parameter of its caller is filled from the column of the same name.

-- PELNODEX33: a NULL old code adds the bill type, else the row of the old code takes the new values.
CREATE FUNCTION PELNODEX33_SAVE(p jsonb) RETURNS void LANGUAGE sql AS $$
    INSERT INTO CS_BILL_TYPE (BILL_TYPE, BILL_REM, DAY_FROM, DAY_TO, USER_ID, UPDATE_DATE)
    SELECT p->>'P_BILL_TYPE', p->>'P_BILL_REM', (p->>'P_DAY_FROM')::int, (p->>'P_DAY_TO')::int,
           p->>'P_USER_ID', LOCALTIMESTAMP
     WHERE p->>'P_OLD_BILL_TYPE' IS NULL;
    UPDATE CS_BILL_TYPE
       SET BILL_TYPE = p->>'P_BILL_TYPE', BILL_REM = p->>'P_BILL_REM',
           DAY_FROM = (p->>'P_DAY_FROM')::int, DAY_TO = (p->>'P_DAY_TO')::int,
           USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
     WHERE BILL_TYPE = p->>'P_OLD_BILL_TYPE';
$$;

CREATE FUNCTION PELNODEX33_DELETE(p jsonb) RETURNS void LANGUAGE sql AS $$
    DELETE FROM CS_BILL_TYPE WHERE BILL_TYPE = p->>'P_BILL_TYPE';
$$;

-- PELNODEX33C: the customer joins the bill type as its next ITEM.
CREATE FUNCTION PELNODEX33C_SAVE(p jsonb) RETURNS void LANGUAGE sql AS $$
    INSERT INTO CS_BILL_CUSTOMER (BILL_TYPE, ITEM, CUST_CODE)
    SELECT p->>'P_BILL_TYPE', COALESCE(MAX(BC.ITEM), 0) + 1, p->>'P_CUST_CODE'
      FROM CS_BILL_CUSTOMER BC WHERE BC.BILL_TYPE = p->>'P_BILL_TYPE';
$$;

CREATE FUNCTION PELNODEX33C_DELETE(p jsonb) RETURNS void LANGUAGE sql AS $$
    DELETE FROM CS_BILL_CUSTOMER WHERE BILL_TYPE = p->>'P_BILL_TYPE' AND CUST_CODE = p->>'P_CUST_CODE';
$$;

-- PELNODEX34: an uncancelled invoice on no bill becomes the bill's next line (with the invoice's
-- branch) and carries the bill's number; removing the line takes the number off an unpaid invoice.
CREATE FUNCTION PELNODEX34_SAVE(p jsonb) RETURNS void LANGUAGE sql AS $$
    INSERT INTO CS_BILL_ITEM (BILL_NO, BILL_ITEM, BRANCH_CODE, TRANS_TYPE, TRANS_NO, CUST_CODE)
    SELECT p->>'P_BILL_NO',
           (SELECT COALESCE(MAX(BI.BILL_ITEM), 0) + 1 FROM CS_BILL_ITEM BI WHERE BI.BILL_NO = p->>'P_BILL_NO'),
           I.BRANCH_CODE, I.TRANS_TYPE, I.TRANS_NO, COALESCE(p->>'P_CUST_CODE', I.CUST_CODE)
      FROM CS_INVOICE_NEW I
     WHERE I.TRANS_TYPE = p->>'P_TRANS_TYPE' AND I.TRANS_NO = p->>'P_TRANS_NO'
       AND I.CANCEL_FLAG IS NULL AND I.BILL_NO IS NULL;
    UPDATE CS_INVOICE_NEW SET BILL_NO = p->>'P_BILL_NO'
     WHERE TRANS_TYPE = p->>'P_TRANS_TYPE' AND TRANS_NO = p->>'P_TRANS_NO'
       AND CANCEL_FLAG IS NULL AND BILL_NO IS NULL;
$$;

CREATE FUNCTION PELNODEX34_DELETE(p jsonb) RETURNS void LANGUAGE sql AS $$
    DELETE FROM CS_BILL_ITEM
     WHERE BILL_NO = p->>'P_BILL_NO' AND TRANS_TYPE = p->>'P_TRANS_TYPE' AND TRANS_NO = p->>'P_TRANS_NO';
    UPDATE CS_INVOICE_NEW SET BILL_NO = NULL
     WHERE BILL_NO = p->>'P_BILL_NO' AND TRANS_TYPE = p->>'P_TRANS_TYPE' AND TRANS_NO = p->>'P_TRANS_NO'
       AND RCV_FLAG IS NULL;
$$;

-- PELNODEX39: a NULL old number adds the receipt, its payment not yet recorded; else the receipt of
-- the old number takes the new values.
CREATE FUNCTION PELNODEX39_SAVE(p jsonb) RETURNS void LANGUAGE sql AS $$
    INSERT INTO CS_RECEIVE (RCV_NO, RCV_DATE, CUST_CODE, BILL_NO, RCV_AMT, REMARK, USER_ID, UPDATE_DATE)
    SELECT p->>'P_RCV_NO', (p->>'P_RCV_DATE')::timestamp, p->>'P_CUST_CODE', p->>'P_BILL_NO',
           (p->>'P_RCV_AMT')::numeric, p->>'P_REMARK', p->>'P_USER_ID', LOCALTIMESTAMP
     WHERE p->>'P_OLD_RCV_NO' IS NULL;
    UPDATE CS_RECEIVE
       SET RCV_NO = p->>'P_RCV_NO', RCV_DATE = (p->>'P_RCV_DATE')::timestamp, CUST_CODE = p->>'P_CUST_CODE',
           BILL_NO = p->>'P_BILL_NO', RCV_AMT = (p->>'P_RCV_AMT')::numeric, REMARK = p->>'P_REMARK',
           USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
     WHERE RCV_NO = p->>'P_OLD_RCV_NO';
$$;

-- PELNODEX36: recording the payment flags the receipt and its bill's invoices as received;
-- cancelling it clears both. OUT_RESULT tells how many invoices changed.
CREATE FUNCTION PELNODEX36_SAVE(p jsonb) RETURNS TABLE (OUT_RESULT varchar) LANGUAGE sql AS $$
    UPDATE CS_RECEIVE
       SET RCV_DATE = (p->>'P_RCV_DATE')::timestamp, RCV_AMT = (p->>'P_RCV_AMT')::numeric,
           CHEQUE_AMT = (p->>'P_CHEQUE_AMT')::numeric, ADJUST_AMT = (p->>'P_ADJUST_AMT')::numeric,
           REMARK = p->>'P_REMARK', RCV_FLAG = '*', USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
     WHERE RCV_NO = p->>'P_RCV_NO' AND CANCEL_FLAG IS NULL;
    WITH paid AS (
        UPDATE CS_INVOICE_NEW SET RCV_FLAG = '*'
         WHERE BILL_NO = p->>'P_BILL_NO' AND CANCEL_FLAG IS NULL AND RCV_FLAG IS NULL
        RETURNING 1)
    SELECT ('รับชำระ INVOICE ของใบวางบิล ' || (p->>'P_BILL_NO') || ' ' || count(*) || ' รายการ')::varchar FROM paid;
$$;

CREATE FUNCTION PELNODEX36_DELETE(p jsonb) RETURNS TABLE (OUT_RESULT varchar) LANGUAGE sql AS $$
    UPDATE CS_RECEIVE SET RCV_FLAG = NULL, USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
     WHERE RCV_NO = p->>'P_RCV_NO';
    WITH unpaid AS (
        UPDATE CS_INVOICE_NEW SET RCV_FLAG = NULL
         WHERE BILL_NO = p->>'P_BILL_NO' AND RCV_FLAG IS NOT NULL
        RETURNING 1)
    SELECT ('ยกเลิกรับชำระ INVOICE ของใบวางบิล ' || (p->>'P_BILL_NO') || ' ' || count(*) || ' รายการ')::varchar FROM unpaid;
$$;

-- PELNODEX40R: a receipt whose payment is not recorded is cancelled.
CREATE FUNCTION PELNODEX40R_DELETE(p jsonb) RETURNS void LANGUAGE sql AS $$
    UPDATE CS_RECEIVE SET CANCEL_FLAG = '*', USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
     WHERE RCV_NO = p->>'P_RCV_NO' AND RCV_FLAG IS NULL AND CANCEL_FLAG IS NULL;
$$;

-- PELNODEX40B: the bill is cancelled and its unpaid invoices lose its number; OUT_RECORD counts them.
CREATE FUNCTION PELNODEX40B_DELETE(p jsonb) RETURNS TABLE (OUT_RECORD int) LANGUAGE sql AS $$
    UPDATE CS_BILLING SET CANCEL_FLAG = '*' WHERE BILL_NO = p->>'P_BILL_NO' AND CANCEL_FLAG IS NULL;
    WITH freed AS (
        UPDATE CS_INVOICE_NEW SET BILL_NO = NULL
         WHERE BILL_NO = p->>'P_BILL_NO' AND RCV_FLAG IS NULL AND CANCEL_FLAG IS NULL
        RETURNING 1)
    SELECT count(*)::int FROM freed;
$$;

-- PELNODEX90: one text line per item of the customer's invoices dated BDATE to EDATE, numbered in
-- invoice and item order: seq, invoice no., date, item, material, size, qty, weight, price, amount.
CREATE FUNCTION VALDERIA_TXT_FILE(p jsonb) RETURNS TABLE (SEQ_TXT varchar) LANGUAGE sql AS $$
    SELECT array_to_string(ARRAY[(ROW_NUMBER() OVER (ORDER BY I.INV_NO, II.ITEM))::text, I.INV_NO,
                                 to_char(I.INV_DATE, 'YYYYMMDD'), II.ITEM::text, II.MAT_CODE, II.SIZE,
                                 II.INV_QTY::text, II.INV_WT::text, II.PRICE::text, II.INV_AMT::text], ',', '')::varchar
      FROM CS_INVOICE I JOIN CS_INVOICE_ITEM II ON II.INV_NO = I.INV_NO
     WHERE I.CUST_CODE = p->>'CUST_CODE'
       AND I.INV_DATE >= (p->>'BDATE')::date AND I.INV_DATE < (p->>'EDATE')::date + 1
       AND I.CANCEL_FLAG IS NULL AND II.CANCEL_FLAG IS NULL
     ORDER BY I.INV_NO, II.ITEM
$$;

-- REF016 / REF016_2: a NULL old code adds the customer's credit row, else the row of the old code
-- takes the new values. Empty text counts as no value.
CREATE FUNCTION RF016_SAVE(p jsonb) RETURNS void LANGUAGE sql AS $$
    INSERT INTO CS_CUSTOMER_CREDIT (CUST_CODE, CREDIT_TERM, CREDIT_LINE, PAYMENT_DAY, DELIVERY_MONTH_OPTION,
                                    SKIP_HOLIDAY_OPTION, OLD_AR_AMT, USER_ID, UPDATE_DATE)
    SELECT p->>'P_CUST_CODE', NULLIF(p->>'P_CREDIT_TERM', '')::int, NULLIF(p->>'P_CREDIT_LINE', '')::numeric,
           NULLIF(p->>'P_PAYMENT_DAY', '')::int, p->>'P_DELIVERY_MONTH', p->>'P_SKIP_HOLIDAY',
           NULLIF(p->>'P_OLD_AR_AMT', '')::numeric, p->>'P_USER_ID', LOCALTIMESTAMP
     WHERE p->>'P_OLD_CUST_CODE' IS NULL;
    UPDATE CS_CUSTOMER_CREDIT
       SET CUST_CODE = p->>'P_CUST_CODE', CREDIT_TERM = NULLIF(p->>'P_CREDIT_TERM', '')::int,
           CREDIT_LINE = NULLIF(p->>'P_CREDIT_LINE', '')::numeric, PAYMENT_DAY = NULLIF(p->>'P_PAYMENT_DAY', '')::int,
           DELIVERY_MONTH_OPTION = p->>'P_DELIVERY_MONTH', SKIP_HOLIDAY_OPTION = p->>'P_SKIP_HOLIDAY',
           OLD_AR_AMT = NULLIF(p->>'P_OLD_AR_AMT', '')::numeric, USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
     WHERE CUST_CODE = p->>'P_OLD_CUST_CODE';
$$;

CREATE FUNCTION RF016_DELETE(p jsonb) RETURNS void LANGUAGE sql AS $$
    DELETE FROM CS_CUSTOMER_CREDIT WHERE CUST_CODE = p->>'P_CUST_CODE';
$$;

-- Rows to work on: two customers, bill types (M1 used by customer C0001, M2 free), two open billing
-- notes, invoices of the register not yet billed (IVB001 and IVB002 with their tax-invoice items for the
-- text file) and a credit row.
INSERT INTO CS_CUSTOMER (CUST_CODE, CUST_NAME, CUST_NAME_THA, ADDRESS1, VAT_RATE, CREDIT, CREDIT_LINE) VALUES
  ('C0001', 'SIAM STEEL TRADING CO., LTD.', 'บริษัท สยามสตีลเทรดดิ้ง จำกัด', '1 MOO 2 BANGNA-TRAD ROAD', 7, 30, 500000),
  ('C0002', 'EASTERN METAL WORKS CO., LTD.', 'บริษัท อีสเทิร์นเมทัลเวิร์คส์ จำกัด', '99 SUKHUMVIT ROAD, CHONBURI', 7, 60, 300000)
ON CONFLICT DO NOTHING;

INSERT INTO CS_BILL_TYPE (BILL_TYPE, BILL_REM, DAY_FROM, DAY_TO, USER_ID, UPDATE_DATE) VALUES
  ('M1', 'END OF MONTH BILLING', 25, 31, 'SYSTEM', LOCALTIMESTAMP),
  ('M2', 'MID MONTH BILLING', 10, 15, 'SYSTEM', LOCALTIMESTAMP)
ON CONFLICT DO NOTHING;

INSERT INTO CS_BILL_CUSTOMER (BILL_TYPE, ITEM, CUST_CODE) VALUES ('M1', 1, 'C0001') ON CONFLICT DO NOTHING;

INSERT INTO CS_BILLING (BILL_NO, BILL_DATE, BILL_TYPE, CUST_CODE) VALUES
  ('BL0001', CURRENT_DATE, 'M1', 'C0001'),
  ('BL0002', CURRENT_DATE, 'M2', 'C0002')
ON CONFLICT DO NOTHING;

INSERT INTO CS_INVOICE (INV_NO, INV_DATE, CUST_CODE, INV_AMT, VAT_PCT, USER_ID, UPDATE_DATE) VALUES
  ('IVB001', CURRENT_DATE, 'C0001', 1000, 7, 'SYSTEM', LOCALTIMESTAMP),
  ('IVB002', CURRENT_DATE, 'C0001', 500, 7, 'SYSTEM', LOCALTIMESTAMP)
ON CONFLICT DO NOTHING;

INSERT INTO CS_INVOICE_ITEM (INV_NO, ITEM, MAT_CODE, SIZE, INV_QTY, INV_WT, PRICE, INV_AMT, PRC_TYPE) VALUES
  ('IVB001', 1, 'SPHC', '2.0X1219XC', 1, 800, 1, 800, '2'),
  ('IVB001', 2, 'SPHC', '3.0X1219XC', 1, 200, 1, 200, '2'),
  ('IVB002', 1, 'SPCC', '1.0X914XC', 10, 250, 50, 500, '1')
ON CONFLICT DO NOTHING;

INSERT INTO CS_INVOICE_NEW (TRANS_NO, TRANS_TYPE, BRANCH_CODE, CUST_CODE, TRANS_AMT, VAT_AMT) VALUES
  ('IVB001', '1', '01', 'C0001', 1000, 70),
  ('IVB002', '1', '01', 'C0001', 500, 35),
  ('GIB001', '2', '01', 'C0002', 2000, 140)
ON CONFLICT DO NOTHING;

INSERT INTO CS_CUSTOMER_CREDIT (CUST_CODE, CREDIT_TERM, CREDIT_LINE, PAYMENT_DAY, DELIVERY_MONTH_OPTION,
                                SKIP_HOLIDAY_OPTION, OLD_AR_AMT, USER_ID, UPDATE_DATE) VALUES
  ('C0001', 30, 500000, 25, 'IN', 'NN', 0, 'SYSTEM', LOCALTIMESTAMP)
ON CONFLICT DO NOTHING;
