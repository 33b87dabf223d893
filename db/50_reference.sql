-- Reference and inquiry screens: RF000 (month locks), RF003/RF004 (material codes), PF001 (mother
-- coils), PF005 (finish goods), PF006 (D/O headers), FSYSP (default VAT rate).
-- The tables are in 10_tables.sql. This file holds FSYSP's procedure and the rows these screens
-- browse. Every row goes in only when its key is not there yet, so the file can be loaded again
-- and leaves rows of other files alone.

-- FSYSP_SAVE(@P_VAT_RATE, @P_USER_ID): the default VAT rate of CS_LOV_MASTER (PARAM 'VAT_RATE').
-- The screen sends the text as typed; here it becomes a number, so text that is no number fails.
CREATE OR REPLACE FUNCTION FSYSP_SAVE(p jsonb)
RETURNS TABLE (VAT_RATE varchar) AS $$
DECLARE
    v_rate varchar := ((p->>'P_VAT_RATE')::numeric)::varchar;
BEGIN
    UPDATE CS_LOV_MASTER SET VALUE = v_rate WHERE PARAM = 'VAT_RATE';
    IF NOT FOUND THEN
        INSERT INTO CS_LOV_MASTER (PARAM, VALUE) VALUES ('VAT_RATE', v_rate);
    END IF;
    RETURN QUERY SELECT v_rate;
END;
$$ LANGUAGE plpgsql;

-- RF000 fills its year lists from the stored years: with none, the current year's twelve months,
-- all unlocked.
INSERT INTO CS_YEARMONTH_LOCK (LOCK_YEAR, LOCK_MONTH, LOCK_FLAG, ACCOUNT_LOCK_FLAG, USER_ID, UPDATE_DATE)
SELECT extract(year FROM localtimestamp)::int, m, NULL, NULL, '00001', localtimestamp
FROM generate_series(1, 12) AS m
WHERE NOT EXISTS (SELECT 1 FROM CS_YEARMONTH_LOCK);

-- Material codes (RF003, RF004; the spec column of PF001 and PF005).
INSERT INTO CS_MATERIAL (MAT_CODE, MAT_ABV, MAT_KIND, MAT_TYPE, MAT_SPEC, MAT_THICK, REMARKS,
                         USER_ID, UPDATE_TIME, CANCEL_FLAG, CANCEL_DATE, LOGO_ID1, LOGO_ID2, LOGO_ID3)
SELECT v.* FROM (VALUES
    ('SECC', 'SECC', 'STEEL', 'ELECTRO GALVANIZED', 'JIS G3313 SECC', '0.80', NULL,
     '00001', timestamp '2024-01-15 09:30', NULL, NULL::timestamp, '*', '*', NULL),
    ('SGCC', 'SGCC', 'STEEL', 'HOT-DIP GALVANIZED', 'JIS G3302 SGCC', '1.00', NULL,
     '00001', timestamp '2024-01-15 09:35', NULL, NULL::timestamp, '*', NULL, NULL),
    ('SPCC', 'SPCC', 'STEEL', 'COLD ROLLED', 'JIS G3141 SPCC-SD', '0.60', 'COMMERCIAL QUALITY',
     '00001', timestamp '2024-02-01 10:00', NULL, NULL::timestamp, '*', '*', '*'),
    ('SPHC', 'SPHC', 'STEEL', 'HOT ROLLED', 'JIS G3131 SPHC', '2.30', 'REPLACED BY SPHC-P',
     '00001', timestamp '2024-03-01 08:00', '*', timestamp '2024-06-30', NULL, NULL, NULL)
) AS v(mat_code, mat_abv, mat_kind, mat_type, mat_spec, mat_thick, remarks,
       user_id, update_time, cancel_flag, cancel_date, logo_id1, logo_id2, logo_id3)
WHERE NOT EXISTS (SELECT 1 FROM CS_MATERIAL m WHERE m.MAT_CODE = v.mat_code);

-- PF001 shows the import type as "1 - LOCAL", and the D/O date from CS_DO or CS_Internal_DO by
-- the first letter of the D/O number.
INSERT INTO CS_Import_Type (import_type, import_desc)
SELECT v.* FROM (VALUES (1, 'LOCAL'), (2, 'IMPORT')) AS v(import_type, import_desc)
WHERE NOT EXISTS (SELECT 1 FROM CS_Import_Type t WHERE t.import_type = v.import_type);

INSERT INTO CS_Sequence_Config (sequence_name, symbol1)
SELECT v.* FROM (VALUES ('DO_DONO', 'D'), ('IDO_DONO', 'I')) AS v(sequence_name, symbol1)
WHERE NOT EXISTS (SELECT 1 FROM CS_Sequence_Config s WHERE s.sequence_name = v.sequence_name);

INSERT INTO CS_Internal_DO (do_no, do_date)
SELECT 'I6700001', timestamp '2024-04-12'
WHERE NOT EXISTS (SELECT 1 FROM CS_Internal_DO WHERE do_no = 'I6700001');

-- D/O headers (PF006): two for a stored customer, one whose customer is not stored.
INSERT INTO CS_CUSTOMER (CUST_CODE, CUST_NAME, ADDRESS1, ADDRESS2, VAT_RATE, CREDIT, CREDIT_LINE)
SELECT 'C900', 'BANGKOK STEEL FABRICATION CO., LTD.', '99 MOO 4 BANGNA-TRAD RD.',
       'BANGPLEE SAMUTPRAKARN 10540', 7, 30, 500000
WHERE NOT EXISTS (SELECT 1 FROM CS_CUSTOMER WHERE CUST_CODE = 'C900');

INSERT INTO CS_DO (DO_NO, DO_TYPE, DO_DATE, OUT_DATE, DUE_DATE, CONTRACT_NO, ORDER_NO, CUST_PO_NO,
                   CUST_CODE, SALEMAN, REMARKS, SEND_REM, VAT_NO, CONSIGN_FLAG, CANCEL_FLAG, DO_FLAG,
                   INV_FLAG, SERVICE_FLAG, TRAN_FLAG, USER_ID, UPDATE_TIME)
SELECT v.* FROM (VALUES
    ('D6700001', '1', timestamp '2024-04-10', timestamp '2024-04-10', timestamp '2024-05-10',
     'CT-2404-01', 'OR-2404-11', 'PO-88120', 'C900', 'SOMCHAI', 'SLIT COIL', 'GATE 2',
     'V6700001', NULL, NULL, '*', '*', NULL, '*', '00001', timestamp '2024-04-10 16:20'),
    ('D6700002', '1', timestamp '2024-04-11', timestamp '2024-04-12', timestamp '2024-05-11',
     'CT-2404-02', 'OR-2404-12', 'PO-88131', 'C900', 'SOMCHAI', 'SHEET 4X8', NULL,
     'V6700002', '*', NULL, '*', NULL, NULL, NULL, '00001', timestamp '2024-04-11 11:05'),
    ('D6700003', '5', timestamp '2024-04-15', NULL::timestamp, timestamp '2024-05-15',
     NULL, 'OR-2404-20', NULL, 'C901', 'WICHAI', 'SERVICE CUTTING', NULL,
     'V6700003', NULL, NULL, '*', NULL, '*', NULL, '00001', timestamp '2024-04-15 14:45')
) AS v(do_no, do_type, do_date, out_date, due_date, contract_no, order_no, cust_po_no,
       cust_code, saleman, remarks, send_rem, vat_no, consign_flag, cancel_flag, do_flag,
       inv_flag, service_flag, tran_flag, user_id, update_time)
WHERE NOT EXISTS (SELECT 1 FROM CS_DO d WHERE d.DO_NO = v.do_no);

-- Mother coils (PF001): one sent on a D/O, one on an internal D/O, one whose material code is
-- not stored and has no import type.
INSERT INTO CS_Mother_Coil (mat_no, last_item, in_flag, out_flag, rewind_flag, consign_flag,
                            in_type, in_no, in_no2, order_no, contract_no, lc_no, coil_no, heat_no,
                            maker_code, grade, vssl_name, cert_no, jis_no, size, remark, do_no,
                            hrb, wh_code, user_id, in_date, wl_date, cert_date, out_date, mat_date,
                            update_time, unit_price_thb, unit_price_usd, od, id, in_qty, in_wt,
                            st_area, remain_qty, remain_wt, p_remain_qty, p_remain_wt,
                            import_type, mat_code)
SELECT v.* FROM (VALUES
    ('MC670001', 3, '*', '*', NULL, NULL, 'R', 'RC-2403-05', NULL, 'OR-2404-11', 'CT-2404-01',
     'LC-5512', 'K24031101', 'H88301', 'NSC', 'SPCC-SD', 'MV OCEAN STAR', 'CT-77120', 'G3141',
     '0.60X1219XC', NULL, 'D6700001', 'B', 'WH1', '00001', timestamp '2024-03-20',
     timestamp '2024-03-01', timestamp '2024-03-05', timestamp '2024-04-10', timestamp '2024-02-20',
     timestamp '2024-04-10 16:00', 28500.00, 810.00, 1520, 508, 1, 8250, 11.27, 0, 0, 0, 0,
     1, 'SPCC'),
    ('MC670002', 1, '*', '*', '*', NULL, 'R', 'RC-2403-06', 'RC-2403-06A', 'OR-2404-12',
     'CT-2404-02', NULL, 'K24031102', 'H88302', 'JFE', 'SGCC', 'MV OCEAN STAR', 'CT-77121',
     'G3302', '1.00X1219XC', 'REWOUND', 'I6700001', 'A', 'WH1', '00001', timestamp '2024-03-21',
     timestamp '2024-03-02', timestamp '2024-03-05', timestamp '2024-04-12', timestamp '2024-02-21',
     timestamp '2024-04-12 09:10', 31200.00, 885.00, 1480, 508, 1, 7600, 7.78, 0, 0, 0, 0,
     2, 'SGCC'),
    ('MC670003', 0, '*', NULL, NULL, '*', 'C', 'RC-2404-01', NULL, NULL, NULL, NULL, 'K24040101',
     'H90011', 'POSCO', 'SPHC-P', NULL, NULL, NULL, '2.30X1219XC', 'CONSIGNED COIL', NULL,
     NULL, 'WH2', '00001', timestamp '2024-04-02', NULL::timestamp, NULL::timestamp,
     NULL::timestamp, timestamp '2024-03-15', timestamp '2024-04-02 13:30', NULL::numeric,
     NULL::numeric, 1550, 610, 1, 9100, 3.25, 1, 9100, 1, 9100, NULL::int, 'SPHC-P')
) AS v(mat_no, last_item, in_flag, out_flag, rewind_flag, consign_flag, in_type, in_no, in_no2,
       order_no, contract_no, lc_no, coil_no, heat_no, maker_code, grade, vssl_name, cert_no,
       jis_no, size, remark, do_no, hrb, wh_code, user_id, in_date, wl_date, cert_date, out_date,
       mat_date, update_time, unit_price_thb, unit_price_usd, od, id, in_qty, in_wt, st_area,
       remain_qty, remain_wt, p_remain_qty, p_remain_wt, import_type, mat_code)
WHERE NOT EXISTS (SELECT 1 FROM CS_Mother_Coil c WHERE c.mat_no = v.mat_no);

-- Finish goods (PF005): packs cut from the coils above; the last one's material is not stored.
INSERT INTO CS_Finish_Goods (pack_no, grade, mat_no, order_no, contract_no, coil_no, in_mc,
                             part_code, cust_code, skid_size, in_no, in_type, mat_code, size,
                             out_no, out_mc, out_type, remark, new_mat, new_spec, new_size, wh_code,
                             user_id, due_date, in_date, out_date, update_time, od, id, in_qty,
                             in_wt, st_area, out_qty, out_wt, remain_qty, remain_wt, new_qty,
                             new_wt, in_flag, out_flag, consign_flag, chgspec_flag, split_flag,
                             new_flag, cancel_flag)
SELECT v.* FROM (VALUES
    ('P6700001', 'SPCC-SD', 'MC670001', 'OR-2404-11', 'CT-2404-01', 'K24031101', 'SL1',
     'BR-1120', 'C900', '1250X2500', 'CT-2404-0101', 'S', 'SPCC', '0.60X150XC', 'D6700001',
     NULL, 'D', NULL, NULL, NULL, NULL, 'WH1', '00001', timestamp '2024-04-10',
     timestamp '2024-04-05', timestamp '2024-04-10', timestamp '2024-04-10 16:05', 1000, 508, 1,
     1015, 1.39, 1, 1015, 0, 0, NULL::numeric, NULL::numeric, '*', '*', NULL, NULL, NULL,
     NULL, NULL),
    ('P6700002', 'SGCC', 'MC670002', 'OR-2404-12', 'CT-2404-02', 'K24031102', 'CL1', 'PN-4X8',
     'C900', '1250X2500', 'CT-2404-0201', 'C', 'SGCC', '1.00X1219X2438', NULL, NULL, NULL,
     'CHANGED TO SGCC Z12', 'P6700002A', 'JIS G3302 SGCC Z12', '1.00X1219X2438', 'WH1',
     '00001', timestamp '2024-04-11', timestamp '2024-04-08', NULL::timestamp,
     timestamp '2024-04-08 10:40', NULL::numeric, NULL::numeric, 50, 1168, 148.6, 0, 0, 50, 1168,
     50, 1168, '*', NULL, '*', '*', NULL, '*', NULL),
    ('P6700003', 'SPHC-P', 'MC670003', NULL, NULL, 'K24040101', 'SL2', NULL, 'C901', NULL,
     'CT-2404-0301', 'S', 'SPHC-P', '2.30X300XC', NULL, NULL, NULL, NULL, NULL, NULL, NULL,
     'WH2', '00001', timestamp '2024-04-20', timestamp '2024-04-09', NULL::timestamp,
     timestamp '2024-04-09 15:00', 1100, 610, 1, 2240, 0.8, 0, 0, 1, 2240, NULL::numeric,
     NULL::numeric, '*', NULL, '*', NULL, '*', NULL, NULL)
) AS v(pack_no, grade, mat_no, order_no, contract_no, coil_no, in_mc, part_code, cust_code,
       skid_size, in_no, in_type, mat_code, size, out_no, out_mc, out_type, remark, new_mat,
       new_spec, new_size, wh_code, user_id, due_date, in_date, out_date, update_time, od, id,
       in_qty, in_wt, st_area, out_qty, out_wt, remain_qty, remain_wt, new_qty, new_wt, in_flag,
       out_flag, consign_flag, chgspec_flag, split_flag, new_flag, cancel_flag)
WHERE NOT EXISTS (SELECT 1 FROM CS_Finish_Goods f WHERE f.pack_no = v.pack_no);
