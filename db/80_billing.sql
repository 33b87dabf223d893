-- Billing notes, receipts and credit terms: the view CS_INVOICE_NEW_ALL, the procedures of the screens
-- PELNODEX33, 33C, 34, 36, 39, 40B, 40R, 90, REF016 and REF016_2, and seed rows to work on.
-- A procedure NAME is a function NAME(p jsonb) that reads its inputs as p->>'P_...' and returns one row;
-- an output parameter of its caller is filled from the column of the same name.

-- The document register as the billing screens read it: every branch's invoices and notes, with their
-- amounts, and the flags the screens test (CANCEL_FLAG, RCV_FLAG = paid, BILL_NO = billed).
ALTER TABLE CS_INVOICE_NEW ADD COLUMN IF NOT EXISTS TRANS_AMT numeric(18,2);
ALTER TABLE CS_INVOICE_NEW ADD COLUMN IF NOT EXISTS VAT_AMT numeric(18,2);
ALTER TABLE CS_INVOICE_NEW ADD COLUMN IF NOT EXISTS CANCEL_FLAG char(1);
ALTER TABLE CS_INVOICE_NEW ADD COLUMN IF NOT EXISTS RCV_FLAG char(1);

CREATE OR REPLACE VIEW CS_INVOICE_NEW_ALL AS
  SELECT TRANS_NO, TRANS_TYPE, TRANS_AMT, VAT_AMT, CANCEL_FLAG, BRANCH_CODE, CUST_CODE, BILL_NO, RCV_FLAG
  FROM CS_INVOICE_NEW;

-- PELNODEX33: a NULL old code adds the bill type, else the row of the old code takes the new values.
CREATE OR REPLACE FUNCTION PELNODEX33_SAVE(p jsonb) RETURNS TABLE(NROWS integer) AS $$
DECLARE n integer;
BEGIN
  IF p->>'P_OLD_BILL_TYPE' IS NULL THEN
    INSERT INTO CS_BILL_TYPE (BILL_TYPE, BILL_REM, DAY_FROM, DAY_TO, USER_ID, UPDATE_DATE)
    VALUES (p->>'P_BILL_TYPE', p->>'P_BILL_REM', (p->>'P_DAY_FROM')::int, (p->>'P_DAY_TO')::int,
            p->>'P_USER_ID', LOCALTIMESTAMP);
  ELSE
    UPDATE CS_BILL_TYPE
    SET BILL_TYPE = p->>'P_BILL_TYPE', BILL_REM = p->>'P_BILL_REM',
        DAY_FROM = (p->>'P_DAY_FROM')::int, DAY_TO = (p->>'P_DAY_TO')::int,
        USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
    WHERE BILL_TYPE = p->>'P_OLD_BILL_TYPE';
  END IF;
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN QUERY SELECT n;
END $$ LANGUAGE plpgsql;

CREATE OR REPLACE FUNCTION PELNODEX33_DELETE(p jsonb) RETURNS TABLE(NROWS integer) AS $$
DECLARE n integer;
BEGIN
  DELETE FROM CS_BILL_TYPE WHERE BILL_TYPE = p->>'P_BILL_TYPE';
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN QUERY SELECT n;
END $$ LANGUAGE plpgsql;

-- PELNODEX33C: the customer joins the bill type as its next ITEM.
CREATE OR REPLACE FUNCTION PELNODEX33C_SAVE(p jsonb) RETURNS TABLE(NROWS integer) AS $$
DECLARE n integer;
BEGIN
  INSERT INTO CS_BILL_CUSTOMER (BILL_TYPE, ITEM, CUST_CODE)
  SELECT p->>'P_BILL_TYPE', COALESCE(MAX(BC.ITEM), 0) + 1, p->>'P_CUST_CODE'
  FROM CS_BILL_CUSTOMER BC WHERE BC.BILL_TYPE = p->>'P_BILL_TYPE';
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN QUERY SELECT n;
END $$ LANGUAGE plpgsql;

CREATE OR REPLACE FUNCTION PELNODEX33C_DELETE(p jsonb) RETURNS TABLE(NROWS integer) AS $$
DECLARE n integer;
BEGIN
  DELETE FROM CS_BILL_CUSTOMER WHERE BILL_TYPE = p->>'P_BILL_TYPE' AND CUST_CODE = p->>'P_CUST_CODE';
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN QUERY SELECT n;
END $$ LANGUAGE plpgsql;

-- PELNODEX34: the invoice becomes the bill's next line (with the invoice's branch) and carries the
-- bill's number; removing the line gives the number back.
CREATE OR REPLACE FUNCTION PELNODEX34_SAVE(p jsonb) RETURNS TABLE(NROWS integer) AS $$
DECLARE v_branch varchar; v_cust varchar; n integer;
BEGIN
  SELECT I.BRANCH_CODE, I.CUST_CODE INTO v_branch, v_cust
  FROM CS_INVOICE_NEW I
  WHERE I.TRANS_TYPE = p->>'P_TRANS_TYPE' AND I.TRANS_NO = p->>'P_TRANS_NO'
    AND I.CANCEL_FLAG IS NULL AND I.BILL_NO IS NULL
  LIMIT 1;
  IF NOT FOUND THEN
    RAISE EXCEPTION 'INVOICE % % cannot be billed', p->>'P_TRANS_TYPE', p->>'P_TRANS_NO';
  END IF;
  INSERT INTO CS_BILL_ITEM (BILL_NO, BILL_ITEM, BRANCH_CODE, TRANS_TYPE, TRANS_NO, CUST_CODE)
  SELECT p->>'P_BILL_NO', COALESCE(MAX(BI.BILL_ITEM), 0) + 1, v_branch, p->>'P_TRANS_TYPE', p->>'P_TRANS_NO',
         COALESCE(p->>'P_CUST_CODE', v_cust)
  FROM CS_BILL_ITEM BI WHERE BI.BILL_NO = p->>'P_BILL_NO';
  UPDATE CS_INVOICE_NEW SET BILL_NO = p->>'P_BILL_NO'
  WHERE TRANS_TYPE = p->>'P_TRANS_TYPE' AND TRANS_NO = p->>'P_TRANS_NO' AND BRANCH_CODE = v_branch;
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN QUERY SELECT n;
END $$ LANGUAGE plpgsql;

CREATE OR REPLACE FUNCTION PELNODEX34_DELETE(p jsonb) RETURNS TABLE(NROWS integer) AS $$
DECLARE n integer;
BEGIN
  DELETE FROM CS_BILL_ITEM
  WHERE BILL_NO = p->>'P_BILL_NO' AND TRANS_TYPE = p->>'P_TRANS_TYPE' AND TRANS_NO = p->>'P_TRANS_NO';
  UPDATE CS_INVOICE_NEW SET BILL_NO = NULL
  WHERE BILL_NO = p->>'P_BILL_NO' AND TRANS_TYPE = p->>'P_TRANS_TYPE' AND TRANS_NO = p->>'P_TRANS_NO'
    AND RCV_FLAG IS NULL;
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN QUERY SELECT n;
END $$ LANGUAGE plpgsql;

-- PELNODEX39: a NULL old number adds the receipt (payment not yet recorded), else the receipt of the
-- old number takes the new values.
CREATE OR REPLACE FUNCTION PELNODEX39_SAVE(p jsonb) RETURNS TABLE(NROWS integer) AS $$
DECLARE n integer;
BEGIN
  IF p->>'P_OLD_RCV_NO' IS NULL THEN
    INSERT INTO CS_RECEIVE (RCV_NO, RCV_DATE, CUST_CODE, BILL_NO, RCV_AMT, REMARK, USER_ID, UPDATE_DATE)
    VALUES (p->>'P_RCV_NO', (p->>'P_RCV_DATE')::date, p->>'P_CUST_CODE', p->>'P_BILL_NO',
            NULLIF(p->>'P_RCV_AMT', '')::numeric, p->>'P_REMARK', p->>'P_USER_ID', LOCALTIMESTAMP);
  ELSE
    UPDATE CS_RECEIVE
    SET RCV_NO = p->>'P_RCV_NO', RCV_DATE = (p->>'P_RCV_DATE')::date, CUST_CODE = p->>'P_CUST_CODE',
        BILL_NO = p->>'P_BILL_NO', RCV_AMT = NULLIF(p->>'P_RCV_AMT', '')::numeric, REMARK = p->>'P_REMARK',
        USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
    WHERE RCV_NO = p->>'P_OLD_RCV_NO';
  END IF;
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN QUERY SELECT n;
END $$ LANGUAGE plpgsql;

-- PELNODEX36: recording the payment flags the receipt and the bill's invoices as received;
-- cancelling it clears both flags. OUT_RESULT tells how many invoices changed.
CREATE OR REPLACE FUNCTION PELNODEX36_SAVE(p jsonb) RETURNS TABLE(OUT_RESULT varchar) AS $$
DECLARE n integer;
BEGIN
  UPDATE CS_RECEIVE
  SET RCV_DATE = (p->>'P_RCV_DATE')::date, RCV_AMT = (p->>'P_RCV_AMT')::numeric,
      CHEQUE_AMT = (p->>'P_CHEQUE_AMT')::numeric, ADJUST_AMT = (p->>'P_ADJUST_AMT')::numeric,
      REMARK = p->>'P_REMARK', RCV_FLAG = '*', USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
  WHERE RCV_NO = p->>'P_RCV_NO' AND CANCEL_FLAG IS NULL;
  UPDATE CS_INVOICE_NEW SET RCV_FLAG = '*'
  WHERE BILL_NO = p->>'P_BILL_NO' AND CANCEL_FLAG IS NULL;
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN QUERY SELECT ('รับชำระ INVOICE ของใบวางบิล ' || (p->>'P_BILL_NO') || ' ' || n || ' รายการ')::varchar;
END $$ LANGUAGE plpgsql;

CREATE OR REPLACE FUNCTION PELNODEX36_DELETE(p jsonb) RETURNS TABLE(OUT_RESULT varchar) AS $$
DECLARE n integer;
BEGIN
  UPDATE CS_RECEIVE SET RCV_FLAG = NULL, USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
  WHERE RCV_NO = p->>'P_RCV_NO';
  UPDATE CS_INVOICE_NEW SET RCV_FLAG = NULL
  WHERE BILL_NO = p->>'P_BILL_NO' AND RCV_FLAG IS NOT NULL;
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN QUERY SELECT ('ยกเลิกรับชำระ INVOICE ของใบวางบิล ' || (p->>'P_BILL_NO') || ' ' || n || ' รายการ')::varchar;
END $$ LANGUAGE plpgsql;

-- PELNODEX40R: a receipt whose payment is not recorded is cancelled.
CREATE OR REPLACE FUNCTION PELNODEX40R_DELETE(p jsonb) RETURNS TABLE(NROWS integer) AS $$
DECLARE n integer;
BEGIN
  UPDATE CS_RECEIVE SET CANCEL_FLAG = '*', USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
  WHERE RCV_NO = p->>'P_RCV_NO' AND RCV_FLAG IS NULL AND CANCEL_FLAG IS NULL;
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN QUERY SELECT n;
END $$ LANGUAGE plpgsql;

-- PELNODEX40B: the bill is cancelled and its unpaid invoices lose its number; OUT_RECORD counts them.
CREATE OR REPLACE FUNCTION PELNODEX40B_DELETE(p jsonb) RETURNS TABLE(OUT_RECORD integer) AS $$
DECLARE n integer;
BEGIN
  UPDATE CS_BILLING SET CANCEL_FLAG = '*' WHERE BILL_NO = p->>'P_BILL_NO' AND CANCEL_FLAG IS NULL;
  UPDATE CS_INVOICE_NEW SET BILL_NO = NULL
  WHERE BILL_NO = p->>'P_BILL_NO' AND RCV_FLAG IS NULL AND CANCEL_FLAG IS NULL;
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN QUERY SELECT n;
END $$ LANGUAGE plpgsql;

-- PELNODEX90: one text line per item of the customer's invoices dated BDATE to EDATE, numbered in
-- invoice and item order: seq, invoice no., date, item, material, size, qty, weight, price, amount.
CREATE OR REPLACE FUNCTION VALDERIA_TXT_FILE(p jsonb) RETURNS TABLE(SEQ_TXT varchar) AS $$
  SELECT array_to_string(ARRAY[(ROW_NUMBER() OVER (ORDER BY I.INV_NO, II.ITEM))::text, I.INV_NO,
                               to_char(I.INV_DATE, 'YYYYMMDD'), II.ITEM::text, II.MAT_CODE, II.SIZE, II.INV_QTY::text,
                               II.INV_WT::text, II.PRICE::text, II.INV_AMT::text], ',', '')::varchar
  FROM CS_INVOICE I JOIN CS_INVOICE_ITEM II ON II.INV_NO = I.INV_NO
  WHERE I.CUST_CODE = p->>'CUST_CODE'
    AND I.INV_DATE >= (p->>'BDATE')::date AND I.INV_DATE < (p->>'EDATE')::date + 1
    AND I.CANCEL_FLAG IS NULL AND II.CANCEL_FLAG IS NULL
  ORDER BY I.INV_NO, II.ITEM
$$ LANGUAGE sql;

-- REF016 / REF016_2: a NULL old code adds the customer's credit row, else the rows of the old code
-- take the new values.
CREATE OR REPLACE FUNCTION RF016_SAVE(p jsonb) RETURNS TABLE(NROWS integer) AS $$
DECLARE n integer;
BEGIN
  IF p->>'P_OLD_CUST_CODE' IS NULL THEN
    INSERT INTO CS_CUSTOMER_CREDIT (CUST_CODE, CREDIT_TERM, CREDIT_LINE, PAYMENT_DAY, DELIVERY_MONTH_OPTION,
                                    SKIP_HOLIDAY_OPTION, OLD_AR_AMT, USER_ID, UPDATE_DATE)
    VALUES (p->>'P_CUST_CODE', NULLIF(p->>'P_CREDIT_TERM', '')::int, NULLIF(p->>'P_CREDIT_LINE', '')::numeric,
            NULLIF(p->>'P_PAYMENT_DAY', '')::int, p->>'P_DELIVERY_MONTH', p->>'P_SKIP_HOLIDAY',
            NULLIF(p->>'P_OLD_AR_AMT', '')::numeric, p->>'P_USER_ID', LOCALTIMESTAMP);
  ELSE
    UPDATE CS_CUSTOMER_CREDIT
    SET CUST_CODE = p->>'P_CUST_CODE', CREDIT_TERM = NULLIF(p->>'P_CREDIT_TERM', '')::int,
        CREDIT_LINE = NULLIF(p->>'P_CREDIT_LINE', '')::numeric, PAYMENT_DAY = NULLIF(p->>'P_PAYMENT_DAY', '')::int,
        DELIVERY_MONTH_OPTION = p->>'P_DELIVERY_MONTH', SKIP_HOLIDAY_OPTION = p->>'P_SKIP_HOLIDAY',
        OLD_AR_AMT = NULLIF(p->>'P_OLD_AR_AMT', '')::numeric, USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
    WHERE CUST_CODE = p->>'P_OLD_CUST_CODE';
  END IF;
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN QUERY SELECT n;
END $$ LANGUAGE plpgsql;

CREATE OR REPLACE FUNCTION RF016_DELETE(p jsonb) RETURNS TABLE(NROWS integer) AS $$
DECLARE n integer;
BEGIN
  DELETE FROM CS_CUSTOMER_CREDIT WHERE CUST_CODE = p->>'P_CUST_CODE';
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN QUERY SELECT n;
END $$ LANGUAGE plpgsql;
