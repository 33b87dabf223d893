-- Invoices: PELNODEX10D (tax invoice from a D/O) and PELNODEX18 (general invoice).
-- The tables are in 10_tables.sql. This file holds the two functions the screens call inline
-- (dbo.CAL_DUEDATE, dbo.GET_AR_AMT_BY_CUST), the screens' procedures and rows to work on.
-- A procedure NAME is a function NAME(p jsonb) that reads its inputs as p->>'P_...' and returns one
-- row; an output parameter of its caller is filled from the column of the same name.
-- Every seed row goes in only when its key is not there yet, so the file can be loaded again.

-- dbo.CAL_DUEDATE(customer, document date, 'D'): the due date by the customer's credit term.
-- The term is CS_CUSTOMER_CREDIT.CREDIT_TERM, else CS_CUSTOMER.CREDIT (days). It counts from the
-- document date ('D', the only mode the program passes), or from the end of that month when the
-- delivery month is left out (DELIVERY_MONTH_OPTION 'EX'). A PAYMENT_DAY moves the date on to the
-- next such day of a month. SKIP_HOLIDAY_OPTION moves a due date on a Saturday or Sunday to the
-- Monday after ('PO', postpone) or the Friday before ('PR', prior); 'NN' leaves it.
CREATE OR REPLACE FUNCTION CAL_DUEDATE(p_cust varchar, p_date timestamp, p_mode varchar)
RETURNS timestamp AS $$
DECLARE
    v_term int;
    v_month_opt varchar;
    v_pay_day int;
    v_skip varchar;
    v_due date;
    v_pay date;
BEGIN
    IF p_date IS NULL THEN
        RETURN NULL;
    END IF;
    SELECT COALESCE(CC.CREDIT_TERM, C.CREDIT, 0), CC.DELIVERY_MONTH_OPTION, CC.PAYMENT_DAY, CC.SKIP_HOLIDAY_OPTION
      INTO v_term, v_month_opt, v_pay_day, v_skip
      FROM CS_CUSTOMER C LEFT JOIN CS_CUSTOMER_CREDIT CC ON CC.CUST_CODE = C.CUST_CODE
     WHERE C.CUST_CODE = p_cust;
    v_due := p_date::date;
    IF v_month_opt = 'EX' THEN
        v_due := (date_trunc('month', v_due) + interval '1 month - 1 day')::date;
    END IF;
    v_due := v_due + COALESCE(v_term, 0);
    IF v_pay_day BETWEEN 1 AND 31 THEN
        v_pay := date_trunc('month', v_due)::date
                 + (LEAST(v_pay_day, extract(day FROM date_trunc('month', v_due) + interval '1 month - 1 day')::int) - 1);
        IF v_pay < v_due THEN
            v_pay := (date_trunc('month', v_due) + interval '1 month')::date;
            v_pay := v_pay + (LEAST(v_pay_day, extract(day FROM v_pay + interval '1 month - 1 day')::int) - 1);
        END IF;
        v_due := v_pay;
    END IF;
    IF v_skip = 'PO' THEN
        v_due := v_due + CASE extract(isodow FROM v_due) WHEN 6 THEN 2 WHEN 7 THEN 1 ELSE 0 END;
    ELSIF v_skip = 'PR' THEN
        v_due := v_due - CASE extract(isodow FROM v_due) WHEN 6 THEN 1 WHEN 7 THEN 2 ELSE 0 END;
    END IF;
    RETURN v_due::timestamp;
END;
$$ LANGUAGE plpgsql STABLE;

-- dbo.GET_AR_AMT_BY_CUST(customer, date): what the customer owes on that date: the old balance of
-- its credit record plus every open document of the register (not cancelled, not yet received)
-- dated up to that day, net and VAT; a credit note (type '4') counts against it. Never NULL.
CREATE OR REPLACE FUNCTION GET_AR_AMT_BY_CUST(p_cust varchar, p_date timestamp)
RETURNS numeric AS $$
    SELECT round(COALESCE((SELECT SUM(CC.OLD_AR_AMT) FROM CS_CUSTOMER_CREDIT CC WHERE CC.CUST_CODE = p_cust), 0)
         + COALESCE((SELECT SUM(CASE N.TRANS_TYPE WHEN '4' THEN -1 ELSE 1 END
                                * (COALESCE(N.TRANS_AMT, 0) + COALESCE(N.VAT_AMT, 0)))
                       FROM CS_INVOICE_NEW N
                      WHERE N.CUST_CODE = p_cust
                        AND N.CANCEL_FLAG IS NULL
                        AND N.RCV_FLAG IS NULL
                        AND COALESCE(CASE N.TRANS_TYPE
                                       WHEN '1' THEN (SELECT I.INV_DATE FROM CS_INVOICE I WHERE I.INV_NO = N.TRANS_NO)
                                       WHEN '2' THEN (SELECT G.INV_DATE FROM CS_GEN_INVOICE G WHERE G.INV_NO = N.TRANS_NO)
                                       ELSE (SELECT D.DC_DATE FROM CS_DN_CN D WHERE D.DC_NO = N.TRANS_NO)
                                     END, p_date) <= p_date), 0), 2);
$$ LANGUAGE sql STABLE;

-- The register row of a document (type '1' tax invoice, '2' general invoice): made on the first save,
-- its customer and amounts brought up to date on each later one; its lock and bill stay as they are.
CREATE OR REPLACE FUNCTION REGISTER_INVOICE_NEW(p_no varchar, p_type varchar, p_cust varchar,
                                              p_amt numeric, p_vat numeric)
RETURNS void AS $$
BEGIN
    UPDATE CS_INVOICE_NEW SET CUST_CODE = p_cust, TRANS_AMT = p_amt, VAT_AMT = p_vat
     WHERE TRANS_NO = p_no AND TRANS_TYPE = p_type;
    IF NOT FOUND THEN
        INSERT INTO CS_INVOICE_NEW (TRANS_NO, TRANS_TYPE, BRANCH_CODE, CUST_CODE, TRANS_AMT, VAT_AMT)
        SELECT p_no, p_type, (SELECT B.ACC_BRANCH_CODE FROM CS_ACCOUNT_BRANCH B WHERE B.USE_FLAG = '*' LIMIT 1),
               p_cust, p_amt, p_vat;
    END IF;
END;
$$ LANGUAGE plpgsql;

-- PELNODEX10D_SAVE_NEW: the invoice header of a D/O (INV_NO = DO_NO). A new invoice gets the next
-- running tax-invoice number of its month (BOI, YYMM and four digits); a saved one keeps its own.
-- The D/O is marked invoiced and the register row (type '1') carries the amounts.
CREATE OR REPLACE FUNCTION PELNODEX10D_SAVE_NEW(p jsonb)
RETURNS TABLE ("OUT_INV_RUNNING" varchar) AS $$
DECLARE
    v_no varchar := p->>'P_INV_NO';
    v_date timestamp := (p->>'P_INV_DATE')::timestamp;
    v_amt numeric := NULLIF(p->>'P_INV_AMT', '')::numeric;
    v_vat numeric := NULLIF(p->>'P_VAT_AMT', '')::numeric;
    v_running varchar := NULLIF(p->>'P_INV_RUNNING', '');
BEGIN
    IF v_running IS NULL THEN
        SELECT I.BOI INTO v_running FROM CS_INVOICE I WHERE I.INV_NO = v_no;
    END IF;
    IF v_running IS NULL THEN
        SELECT to_char(v_date, 'YYMM') || lpad((COALESCE(MAX(substr(I.BOI, 5)::int), 0) + 1)::text, 4, '0')
          INTO v_running
          FROM CS_INVOICE I
         WHERE I.BOI ~ ('^' || to_char(v_date, 'YYMM') || '[0-9]{4}$');
    END IF;

    UPDATE CS_INVOICE
       SET INV_DATE = v_date, DUE_DATE = NULLIF(p->>'P_DUE_DATE', '')::timestamp,
           CUST_CODE = p->>'P_CUST_CODE', INV_AMT = v_amt, BOI = v_running,
           VAT_PCT = NULLIF(p->>'P_VAT_RATE', '')::numeric, REMARK = NULLIF(p->>'P_REMARK', ''),
           CONSIGN_FLAG = p->>'P_CONSIGN_FLAG', USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
     WHERE INV_NO = v_no;
    IF NOT FOUND THEN
        INSERT INTO CS_INVOICE (INV_NO, INV_DATE, DUE_DATE, CUST_CODE, INV_AMT, BOI, VAT_PCT, REMARK,
                                CONSIGN_FLAG, USER_ID, UPDATE_DATE)
        VALUES (v_no, v_date, NULLIF(p->>'P_DUE_DATE', '')::timestamp, p->>'P_CUST_CODE', v_amt, v_running,
                NULLIF(p->>'P_VAT_RATE', '')::numeric, NULLIF(p->>'P_REMARK', ''), p->>'P_CONSIGN_FLAG',
                p->>'P_USER_ID', LOCALTIMESTAMP);
    END IF;

    UPDATE CS_DO SET INV_FLAG = '*' WHERE DO_NO = v_no;
    PERFORM REGISTER_INVOICE_NEW(v_no, '1', p->>'P_CUST_CODE', v_amt, v_vat);
    RETURN QUERY SELECT v_running;
END;
$$ LANGUAGE plpgsql;

-- PELNODEX10D_SAVE_TABLE: one invoice line, for a pack of the invoice's D/O. Material, size and the
-- D/O's quantity and weight come from the D/O line; a pack that is not on the D/O fails the save.
CREATE OR REPLACE FUNCTION PELNODEX10D_SAVE_TABLE(p jsonb)
RETURNS TABLE ("NROWS" int) AS $$
DECLARE
    n int;
BEGIN
    INSERT INTO CS_INVOICE_ITEM (INV_NO, ITEM, PACK_NO, MAT_NO, DO_QTY, DO_WT, INV_QTY, INV_WT, PRICE, INV_AMT,
                                 MAT_CODE, PRC_TYPE, SIZE)
    SELECT DI.DO_NO, (p->>'P_ITEM')::smallint, DI.PACK_NO, DI.MAT_NO, DI.DO_QTY, DI.DO_WT,
           NULLIF(p->>'P_INV_QTY', '')::numeric, NULLIF(p->>'P_INV_WT', '')::numeric,
           NULLIF(p->>'P_PRICE', '')::numeric, NULLIF(p->>'P_AMOUNT', '')::numeric,
           DI.MAT_CODE, p->>'P_PRC_TYPE', DI.SIZE
      FROM CS_DO_ITEM DI
     WHERE DI.DO_NO = p->>'P_INV_NO' AND DI.PACK_NO = p->>'P_PACK_NO' AND DI.CANCEL_FLAG IS NULL
     LIMIT 1;
    GET DIAGNOSTICS n = ROW_COUNT;
    IF n = 0 THEN
        RAISE EXCEPTION 'PACK-NO % is not on D/O %', p->>'P_PACK_NO', p->>'P_INV_NO';
    END IF;
    RETURN QUERY SELECT n;
END;
$$ LANGUAGE plpgsql;

-- PELNODEX10D_RELOAD(@DO_NO): the lines of the D/O again with its current unit prices. A line that is
-- on the invoice keeps the invoiced quantity and weight; a new one takes the D/O's (weight rounded
-- to the kilogram for a ROUNDWT_FLAG customer). The amount is the price by pieces, kilograms or lot.
CREATE OR REPLACE FUNCTION PELNODEX10D_RELOAD(p jsonb)
RETURNS TABLE ("INV_NO" varchar, "ITEM" smallint, "PACKING_NO" varchar, "MAT_NO" varchar,
               "DO_QTY" numeric, "DO_WT" numeric, "INV_QTY" numeric, "INV_WT" numeric, "PRICE" numeric,
               "INV_AMT" numeric, "MAT_CODE" varchar, "PRC_TYPE" varchar, "MAT_SPEC" varchar,
               "SIZE" varchar, "PRICE_UNIT" varchar) AS $$
    SELECT L.DO_NO, L.ITEM, L.PACK_NO, L.MAT_NO, L.DO_QTY, L.DO_WT, L.INV_QTY, L.INV_WT, L.PRICE,
           CASE L.UNIT_PRICE_TYPE
                WHEN 'PCS' THEN round(L.INV_QTY * L.PRICE, 2)
                WHEN 'KGS' THEN round(L.INV_WT * L.PRICE, 2)
                WHEN 'LOT' THEN L.PRICE
           END,
           L.MAT_CODE,
           CASE L.UNIT_PRICE_TYPE WHEN 'PCS' THEN '1' WHEN 'KGS' THEN '2' WHEN 'LOT' THEN '3' ELSE '2' END,
           (SELECT M.MAT_SPEC FROM CS_MATERIAL M WHERE M.MAT_CODE = L.MAT_CODE),
           L.SIZE, L.UNIT_PRICE_TYPE
      FROM (SELECT DI.DO_NO, DI.ITEM, DI.PACK_NO, DI.MAT_NO, DI.DO_QTY, DI.MAT_CODE, DI.SIZE, DI.UNIT_PRICE_TYPE,
                   CAST(CASE WHEN C.ROUNDWT_FLAG = '*' THEN round(DI.DO_WT, 0) ELSE DI.DO_WT END AS numeric(18,2)) DO_WT,
                   COALESCE(II.INV_QTY, DI.DO_QTY, 0) INV_QTY,
                   COALESCE(II.INV_WT,
                            CAST(CASE WHEN C.ROUNDWT_FLAG = '*' THEN round(DI.DO_WT, 0) ELSE DI.DO_WT END AS numeric(18,2)),
                            0) INV_WT,
                   COALESCE(DI.UNIT_PRICE, 0) PRICE
              FROM CS_DO_ITEM DI
              JOIN CS_DO D ON D.DO_NO = DI.DO_NO
              JOIN CS_CUSTOMER C ON C.CUST_CODE = D.CUST_CODE
              LEFT JOIN CS_INVOICE_ITEM II ON II.INV_NO = DI.DO_NO AND II.ITEM = DI.ITEM AND II.CANCEL_FLAG IS NULL
             WHERE DI.DO_NO = p->>'DO_NO' AND DI.CANCEL_FLAG IS NULL AND D.CANCEL_FLAG IS NULL) L
     ORDER BY L.DO_NO, L.ITEM;
$$ LANGUAGE sql STABLE;

-- PELNODEX18_SAVE: a general invoice and its ten lines. Without a number it gets the next 'GI' number
-- of its month (GI, YYMM, four digits); without a VAT number it keeps its own, else takes the
-- invoice number. The lines are written anew (lines 01..10 that hold anything); the register row
-- (type '2') carries the amount after deposit and the VAT.
CREATE OR REPLACE FUNCTION PELNODEX18_SAVE(p jsonb)
RETURNS TABLE ("OUT_INV_NO" varchar, "OUT_VAT_NO" varchar) AS $$
DECLARE
    v_no varchar := NULLIF(p->>'P_INV_NO', '');
    v_vat_no varchar := NULLIF(p->>'P_VAT_NO', '');
    v_date timestamp := (p->>'P_INV_DATE')::timestamp;
    v_amt numeric := NULLIF(p->>'P_INV_AMT', '')::numeric;
    v_vat numeric := NULLIF(p->>'P_VAT_AMT', '')::numeric;
    i int;
    k text;
BEGIN
    IF v_no IS NULL THEN
        SELECT 'GI' || to_char(v_date, 'YYMM') || lpad((COALESCE(MAX(substr(G.INV_NO, 7)::int), 0) + 1)::text, 4, '0')
          INTO v_no
          FROM CS_GEN_INVOICE G
         WHERE G.INV_NO ~ ('^GI' || to_char(v_date, 'YYMM') || '[0-9]{4}$');
    END IF;
    IF v_vat_no IS NULL THEN
        SELECT G.VAT_NO INTO v_vat_no FROM CS_GEN_INVOICE G WHERE G.INV_NO = v_no;
        v_vat_no := COALESCE(v_vat_no, v_no);
    END IF;

    UPDATE CS_GEN_INVOICE
       SET VAT_NO = v_vat_no, INV_DATE = v_date, VAT_PCT = NULLIF(p->>'P_VAT_RATE', '')::numeric,
           ORDER_NO = p->>'P_ORDER_NO', INV_AMT = v_amt, VAT_AMT = v_vat,
           DEPOSIT_AMT = NULLIF(p->>'P_DEPOSIT_AMT', '')::numeric,
           YEAR = extract(year FROM v_date), MONTH = extract(month FROM v_date),
           CUST_CODE = p->>'P_CUST_CODE', CUST_NAME = p->>'P_CUST_NAME', THAI_NAME = p->>'P_THAI_NAME',
           ADDRESS1 = p->>'P_ADDRESS1', ADDRESS2 = p->>'P_ADDRESS2', REMARK = p->>'P_REMARK',
           COMMISSION_FLAG = p->>'P_COMMISSION_FLAG', SCRAP_FLAG = p->>'P_SCRAP_FLAG',
           SALE_PART_FLAG = p->>'P_SALE_PART_FLAG', USER_ID = p->>'P_USER_ID', UPDATE_DATE = LOCALTIMESTAMP
     WHERE INV_NO = v_no;
    IF NOT FOUND THEN
        INSERT INTO CS_GEN_INVOICE (INV_NO, VAT_NO, INV_DATE, VAT_PCT, ORDER_NO, INV_AMT, VAT_AMT, DEPOSIT_AMT,
                                    YEAR, MONTH, CUST_CODE, CUST_NAME, THAI_NAME, ADDRESS1, ADDRESS2, REMARK,
                                    COMMISSION_FLAG, SCRAP_FLAG, SALE_PART_FLAG, USER_ID, UPDATE_DATE)
        VALUES (v_no, v_vat_no, v_date, NULLIF(p->>'P_VAT_RATE', '')::numeric, p->>'P_ORDER_NO', v_amt, v_vat,
                NULLIF(p->>'P_DEPOSIT_AMT', '')::numeric, extract(year FROM v_date), extract(month FROM v_date),
                p->>'P_CUST_CODE', p->>'P_CUST_NAME', p->>'P_THAI_NAME', p->>'P_ADDRESS1', p->>'P_ADDRESS2',
                p->>'P_REMARK', p->>'P_COMMISSION_FLAG', p->>'P_SCRAP_FLAG', p->>'P_SALE_PART_FLAG',
                p->>'P_USER_ID', LOCALTIMESTAMP);
    END IF;

    DELETE FROM CS_GEN_INVOICE_ITEM WHERE INV_NO = v_no;
    FOR i IN 1..10 LOOP
        k := lpad(i::text, 2, '0');
        IF COALESCE(p->>('P_DESCRIPTION_' || k), p->>('P_QTY_' || k), p->>('P_PRICE_' || k),
                    p->>('P_AMOUNT_' || k)) IS NOT NULL THEN
            INSERT INTO CS_GEN_INVOICE_ITEM (INV_NO, ITEM, DESCRPT, INV_QTY, INV_PRICE, INV_AMT)
            VALUES (v_no, i, p->>('P_DESCRIPTION_' || k), NULLIF(p->>('P_QTY_' || k), '')::numeric,
                    NULLIF(p->>('P_PRICE_' || k), '')::numeric, NULLIF(p->>('P_AMOUNT_' || k), '')::numeric);
        END IF;
    END LOOP;

    PERFORM REGISTER_INVOICE_NEW(v_no, '2', p->>'P_CUST_CODE', v_amt, v_vat);
    RETURN QUERY SELECT v_no, v_vat_no;
END;
$$ LANGUAGE plpgsql;

-- Rows to work on: customers with their credit terms, materials, and D/Os of this month with their
-- lines (H-D0001 two lines, by kilogram and by piece; H-D0002 by lot for a customer whose weights
-- are rounded; H-D0003 cancelled).
INSERT INTO CS_CUSTOMER (CUST_CODE, CUST_NAME, OFFICE, ADDRESS1, ADDRESS2, VAT_RATE, CUST_DATA1, CREDIT,
                         CREDIT_LINE, ROUNDWT_FLAG)
SELECT v.* FROM (VALUES
    ('H01', 'CHAROEN METAL PARTS CO., LTD.', 'HEAD OFFICE', '12 MOO 3 SUKHUMVIT RD.', 'MUANG CHONBURI 20000',
     7.00, 'TAX ID 0105500000001', 30, 1000000.00, NULL),
    ('H02', 'RAYONG PRESS WORKS CO., LTD.', 'BRANCH 1', '88 MOO 7 ROUTE 331', 'PLUAKDAENG RAYONG 21140',
     7.00, 'TAX ID 0215500000002', 60, 200000.00, '*')
) AS v(cust_code, cust_name, office, address1, address2, vat_rate, cust_data1, credit, credit_line, roundwt_flag)
WHERE NOT EXISTS (SELECT 1 FROM CS_CUSTOMER c WHERE c.CUST_CODE = v.cust_code);

INSERT INTO CS_CUSTOMER_CREDIT (CUST_CODE, CREDIT_TERM, CREDIT_LINE, PAYMENT_DAY, DELIVERY_MONTH_OPTION,
                                SKIP_HOLIDAY_OPTION, OLD_AR_AMT, USER_ID, UPDATE_DATE)
SELECT v.* FROM (VALUES
    ('H01', 30, 1000000.00, NULL::int, 'IN', 'NN', 0.00, '00001', LOCALTIMESTAMP),
    ('H02', 60, 200000.00, 25, 'EX', 'PO', 0.00, '00001', LOCALTIMESTAMP)
) AS v(cust_code, credit_term, credit_line, payment_day, delivery_month_option, skip_holiday_option,
       old_ar_amt, user_id, update_date)
WHERE NOT EXISTS (SELECT 1 FROM CS_CUSTOMER_CREDIT c WHERE c.CUST_CODE = v.cust_code);

INSERT INTO CS_MATERIAL (MAT_CODE, MAT_ABV, MAT_KIND, MAT_TYPE, MAT_SPEC, MAT_THICK, USER_ID, UPDATE_TIME)
SELECT v.* FROM (VALUES
    ('H-SPCC', 'SPCC', 'STEEL', 'COLD ROLLED', 'JIS G3141 SPCC-SD', '1.00', '00001', LOCALTIMESTAMP),
    ('H-SPHC', 'SPHC', 'STEEL', 'HOT ROLLED', 'JIS G3131 SPHC-P', '2.30', '00001', LOCALTIMESTAMP)
) AS v(mat_code, mat_abv, mat_kind, mat_type, mat_spec, mat_thick, user_id, update_time)
WHERE NOT EXISTS (SELECT 1 FROM CS_MATERIAL m WHERE m.MAT_CODE = v.mat_code);

INSERT INTO CS_DO (DO_NO, DO_TYPE, DO_DATE, OUT_DATE, CONTRACT_NO, ORDER_NO, CUST_PO_NO, CUST_CODE, REMARKS,
                   CANCEL_FLAG, USER_ID, UPDATE_TIME)
SELECT v.* FROM (VALUES
    ('H-D0001', '1', date_trunc('month', LOCALTIMESTAMP) + interval '4 days', date_trunc('month', LOCALTIMESTAMP) + interval '4 days',
     'CT-H01-01', 'OR-H01-01', 'PO-7781', 'H01', 'DELIVER TO GATE 2', NULL, '00001', LOCALTIMESTAMP),
    ('H-D0002', '5', date_trunc('month', LOCALTIMESTAMP) + interval '9 days', date_trunc('month', LOCALTIMESTAMP) + interval '9 days',
     'CT-H02-01', 'OR-H02-01', 'PO-5520', 'H02', NULL, NULL, '00001', LOCALTIMESTAMP),
    ('H-D0003', '1', date_trunc('month', LOCALTIMESTAMP) + interval '9 days', date_trunc('month', LOCALTIMESTAMP) + interval '9 days',
     'CT-H01-02', 'OR-H01-02', 'PO-7790', 'H01', NULL, '*', '00001', LOCALTIMESTAMP)
) AS v(do_no, do_type, do_date, out_date, contract_no, order_no, cust_po_no, cust_code, remarks, cancel_flag,
       user_id, update_time)
WHERE NOT EXISTS (SELECT 1 FROM CS_DO d WHERE d.DO_NO = v.do_no);

INSERT INTO CS_DO_ITEM (DO_NO, ITEM, PACK_NO, MAT_NO, DO_QTY, DO_WT, UNIT_PRICE, UNIT_PRICE_TYPE, MAT_CODE, SIZE)
SELECT v.* FROM (VALUES
    ('H-D0001', 1::smallint, 'HP0001', 'HM0001', 10.000, 1250.400, 32.50, 'KGS', 'H-SPCC', '1.00X1219XC'),
    ('H-D0001', 2::smallint, 'HP0002', 'HM0002', 200.000, 480.000, 15.00, 'PCS', 'H-SPHC', '2.30X100X200'),
    ('H-D0002', 1::smallint, 'HP0003', 'HM0003', 5.000, 812.600, 9000.00, 'LOT', 'H-SPHC', '2.30X914XC'),
    ('H-D0003', 1::smallint, 'HP0004', 'HM0004', 3.000, 300.000, 30.00, 'KGS', 'H-SPCC', '1.00X1000XC')
) AS v(do_no, item, pack_no, mat_no, do_qty, do_wt, unit_price, unit_price_type, mat_code, size)
WHERE NOT EXISTS (SELECT 1 FROM CS_DO_ITEM d WHERE d.DO_NO = v.do_no AND d.ITEM = v.item);
