-- Debit/credit notes (DCN01B): the columns its save sends that CS_DN_CN lacks, and DCN01B_SAVE.

ALTER TABLE CS_DN_CN ADD COLUMN IF NOT EXISTS TOTAL_OAMT numeric(18,2);
ALTER TABLE CS_DN_CN ADD COLUMN IF NOT EXISTS TOTAL_NAMT numeric(18,2);
ALTER TABLE CS_DN_CN ADD COLUMN IF NOT EXISTS SHOW_TOTAL_FLAG char(1);

-- Saves one note: its header and its rows 01 to 10 (a row is kept when it has an invoice number).
-- A new note (P_DC_NO NULL) takes the next number of its kind and month, DN or CN followed by
-- yymm and four digits; a note without a tax number takes the next one of the month, TX yymm
-- and four digits. The note is registered in CS_INVOICE_NEW as type 3 (debit) or 4 (credit),
-- which LOCK1_SAVE, IsInvoiceLocked and the bill number look-up read. Returns both numbers.
CREATE OR REPLACE FUNCTION DCN01B_SAVE(p jsonb)
RETURNS TABLE (OUT_DC_NO varchar, OUT_VAT_NO varchar) AS $$
DECLARE
  v_date date := (p->>'P_DC_DATE')::date;
  v_type char(1) := CASE WHEN p->>'P_TYPE_NOTE' = '1' THEN '1' ELSE '2' END;
  v_dc_no varchar := NULLIF(trim(p->>'P_DC_NO'), '');
  v_vat_no varchar := NULLIF(trim(p->>'P_VAT_NO'), '');
  v_prefix varchar;
  v_amt numeric := NULLIF(p->>'P_DC_AMT', '')::numeric;
  v_vat numeric := NULLIF(p->>'P_VAT_AMT', '')::numeric;
  n text;
  i int;
BEGIN
  IF v_dc_no IS NULL THEN
    v_prefix := CASE WHEN v_type = '1' THEN 'DN' ELSE 'CN' END || to_char(v_date, 'YYMM');
    SELECT v_prefix || lpad((COALESCE(max(substr(d.DC_NO, 7)::int), 0) + 1)::text, 4, '0') INTO v_dc_no
      FROM CS_DN_CN d WHERE d.DC_NO LIKE v_prefix || '____' AND substr(d.DC_NO, 7) ~ '^[0-9]{4}$';
  END IF;
  IF v_vat_no IS NULL THEN
    SELECT d.VAT_NO INTO v_vat_no FROM CS_DN_CN d WHERE d.DC_NO = v_dc_no;
  END IF;
  IF v_vat_no IS NULL THEN
    v_prefix := 'TX' || to_char(v_date, 'YYMM');
    SELECT v_prefix || lpad((COALESCE(max(substr(d.VAT_NO, 7)::int), 0) + 1)::text, 4, '0') INTO v_vat_no
      FROM CS_DN_CN d WHERE d.VAT_NO LIKE v_prefix || '____' AND substr(d.VAT_NO, 7) ~ '^[0-9]{4}$';
  END IF;

  DELETE FROM CS_DN_CN_ITEM WHERE DC_NO = v_dc_no;
  DELETE FROM CS_DN_CN WHERE DC_NO = v_dc_no;
  INSERT INTO CS_DN_CN (DC_NO, DC_DATE, VAT_NO, VAT_PCT, CONSIGN_FLAG, NIL_FLAG, FLAG, CUST_CODE, CUST_NAME,
      TNAME, ADDRESS1, ADDRESS2, DESCRPT1, DESCRPT2, REM1, REM2, TOTAL_OAMT, TOTAL_NAMT, TOTAL_CAMT, VAT, DC_AMT,
      SHOW_TOTAL_FLAG, USER_ID, UPDATE_DATE)
  VALUES (v_dc_no, v_date, v_vat_no, NULLIF(p->>'P_VAT_RATE', '')::numeric, p->>'P_CONSIGN_FLAG', p->>'P_NIL_FLAG',
      v_type, p->>'P_CUST_CODE', p->>'P_CUST_NAME', p->>'P_THAI_NAME', p->>'P_ADDRESS1', p->>'P_ADDRESS2',
      p->>'P_DESCRPT1', p->>'P_DESCRPT2', p->>'P_REASON1', p->>'P_REASON2',
      NULLIF(p->>'P_TOTAL_OAMT', '')::numeric, NULLIF(p->>'P_TOTAL_NAMT', '')::numeric,
      NULLIF(p->>'P_TOTAL_CAMT', '')::numeric, v_vat, v_amt, p->>'P_SHOW_TOTAL_FLAG', p->>'P_USER_ID', now());

  FOR i IN 1..10 LOOP
    n := lpad(i::text, 2, '0');
    IF NULLIF(p->>('P_INV_NO_' || n), '') IS NOT NULL THEN
      INSERT INTO CS_DN_CN_ITEM (DC_NO, ITEM, INV_NO, VAT_NO, MAT_CODE, SIZE, QTY, WT, PRC_TYPE, PRICE, OAMT, NAMT, CAMT)
      VALUES (v_dc_no, i, p->>('P_INV_NO_' || n), p->>('P_VAT_NO_' || n), p->>('P_MAT_CODE_' || n),
          p->>('P_SIZE_' || n), NULLIF(p->>('P_QTY_' || n), '')::numeric, NULLIF(p->>('P_WT_' || n), '')::numeric,
          p->>('P_PRC_TYPE_' || n), NULLIF(p->>('P_PRICE_' || n), '')::numeric,
          NULLIF(p->>('P_OAMT_' || n), '')::numeric, NULLIF(p->>('P_NAMT_' || n), '')::numeric,
          NULLIF(p->>('P_CAMT_' || n), '')::numeric);
    END IF;
  END LOOP;

  UPDATE CS_INVOICE_NEW SET TRANS_TYPE = CASE WHEN v_type = '1' THEN '3' ELSE '4' END,
      CUST_CODE = p->>'P_CUST_CODE', TRANS_AMT = v_amt, VAT_AMT = v_vat
    WHERE TRANS_NO = v_dc_no AND TRANS_TYPE IN ('3', '4');
  IF NOT FOUND THEN
    INSERT INTO CS_INVOICE_NEW (TRANS_NO, TRANS_TYPE, BRANCH_CODE, CUST_CODE, TRANS_AMT, VAT_AMT)
    SELECT v_dc_no, CASE WHEN v_type = '1' THEN '3' ELSE '4' END, b.ACC_BRANCH_CODE, p->>'P_CUST_CODE', v_amt, v_vat
      FROM CS_ACCOUNT_BRANCH b WHERE b.USE_FLAG = '*';
  END IF;

  RETURN QUERY SELECT v_dc_no, v_vat_no;
END;
$$ LANGUAGE plpgsql;
