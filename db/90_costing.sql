-- Exports and costing: EX021 (ending stock), EX022 (selling data), PC001 (machine cost), PC002 (machine
-- process cost sharing), PC006 (productivity), PC007 (factory supply ratio).
-- Each procedure is a function NAME(p jsonb) reading the caller's parameters by name without the @; the
-- result columns are spelt as the grids bind them.

-- EX021 and EX022 show a commodity code for each material; CS_MATERIAL has no column for it.
ALTER TABLE CS_MATERIAL ADD COLUMN IF NOT EXISTS COMMODITY_CODE varchar(20);

-- Machine expenses of a month. A row with MC_CODE is charged to that machine; a row without MC_CODE is a
-- factory supply cost, shared over the machines by their CS_FACTORY_SUPPLY.COST_RATIO.
CREATE TABLE IF NOT EXISTS CS_MACHINE_EXPENSE (
    YEAR int NOT NULL,
    MONTH int NOT NULL,
    EXPENSE_CODE varchar(20) NOT NULL,
    MC_CODE varchar(20),
    AMOUNT numeric(18,2) NOT NULL
);

-- Production: one row per pass of a job on a machine; PC006 sums them per job.
CREATE TABLE IF NOT EXISTS CS_PRODUCTION_JOB (
    JOB_NO varchar(20) NOT NULL,
    ITEM int NOT NULL,
    JOB_TYPE varchar(20),
    ORDER_SHEET_NO varchar(30),
    COIL_NO varchar(30),
    MC_CODE varchar(20) NOT NULL,
    ALLOY varchar(50),
    CUT_DATE timestamp NOT NULL,
    RUN_TIME numeric(18,2) NOT NULL,
    WT numeric(18,3) NOT NULL,
    CONVERTED_WT numeric(18,3) NOT NULL,
    PRIMARY KEY (JOB_NO, ITEM)
);

-- The month's cost of each machine (PC001), shown by report CSR075.
CREATE TABLE IF NOT EXISTS CS_MACHINE_COST (
    YEAR int NOT NULL,
    MONTH int NOT NULL,
    MC_CODE varchar(20) NOT NULL,
    DIRECT_COST numeric(18,2) NOT NULL,
    SUPPLY_COST numeric(18,2) NOT NULL,
    MACHINE_COST numeric(18,2) NOT NULL,
    USER_ID varchar(50),
    UPDATE_TIME timestamp,
    PRIMARY KEY (YEAR, MONTH, MC_CODE)
);

-- Each machine's month cost shared over the jobs it ran, by run time (PC002).
CREATE TABLE IF NOT EXISTS CS_MACHINE_PROCESS_COST (
    YEAR int NOT NULL,
    MONTH int NOT NULL,
    MC_CODE varchar(20) NOT NULL,
    JOB_NO varchar(20) NOT NULL,
    RUN_TIME numeric(18,2) NOT NULL,
    PROCESS_COST numeric(18,2) NOT NULL,
    USER_ID varchar(50),
    UPDATE_TIME timestamp,
    PRIMARY KEY (YEAR, MONTH, MC_CODE, JOB_NO)
);

-- EX021: stock on hand at the end of the month: mother coils and finished goods received by then, not
-- cancelled, and not yet out at that date. A coil weighs what it came in at less the packs cut from it by
-- then. T, W and L are the parts of the size "T X W X L".
CREATE OR REPLACE FUNCTION EX021_SELECT(p jsonb)
RETURNS TABLE ("STOCK" text, "COMMODITY_CODE" text, "YEAR" int, "MONTH" int, "TYPE" text, "CUST_CODE" text,
    "PALLETE_NO" text, "SPEC" text, "IN_DATE" text, "INVOICE_NO" text, "MAT_CODE" text,
    "MATERIAL_COST_PER_KG" numeric, "T" text, "W" text, "L" text, "QTY" numeric, "WT" numeric,
    "INVENTORY_VALUE" numeric, "SCRAP" numeric)
LANGUAGE sql AS $$
    WITH period AS (
        SELECT (p->>'YEAR')::int AS y, (p->>'MONTH')::int AS m,
               make_date((p->>'YEAR')::int, (p->>'MONTH')::int, 1) + interval '1 month' AS month_end
    ), stock AS (
        SELECT 'COIL' AS stock, mc.in_type::text AS in_type, NULL::text AS cust_code, mc.mat_no::text AS pallete_no,
               mc.in_date, mc.in_no::text AS invoice_no, mc.mat_code::text AS mat_code,
               mc.unit_price_thb::numeric AS cost_per_kg, upper(mc.size::text) AS size, mc.in_qty::numeric AS qty,
               mc.in_wt::numeric - COALESCE((SELECT SUM(fg.in_wt) FROM CS_Finish_Goods fg, period
                   WHERE fg.mat_no = mc.mat_no AND fg.cancel_flag IS NULL AND fg.in_date < period.month_end), 0) AS wt,
               mc.out_date, mc.cancel_flag::text AS cancel_flag
        FROM CS_Mother_Coil mc
        UNION ALL
        SELECT 'FG', fg.in_type::text, fg.cust_code::text, fg.pack_no::text,
               fg.in_date, mc.in_no::text, fg.mat_code::text,
               mc.unit_price_thb::numeric, upper(fg.size::text), fg.in_qty::numeric, fg.in_wt::numeric,
               fg.out_date, fg.cancel_flag::text
        FROM CS_Finish_Goods fg LEFT JOIN CS_Mother_Coil mc ON mc.mat_no = fg.mat_no
    )
    SELECT s.stock, mt.COMMODITY_CODE::text, period.y, period.m, s.in_type, s.cust_code,
           s.pallete_no, mt.MAT_SPEC::text, to_char(s.in_date, 'DD/MM/YYYY'), s.invoice_no, s.mat_code,
           s.cost_per_kg, trim(split_part(s.size, 'X', 1)), trim(split_part(s.size, 'X', 2)),
           trim(split_part(s.size, 'X', 3)), s.qty, s.wt, round(s.wt * s.cost_per_kg, 2), NULL::numeric
    FROM stock s CROSS JOIN period
         LEFT JOIN CS_MATERIAL mt ON mt.MAT_CODE = s.mat_code
    WHERE s.in_date < period.month_end
      AND s.cancel_flag IS NULL
      AND (s.out_date IS NULL OR s.out_date >= period.month_end)
      AND s.wt > 0
    ORDER BY s.stock, s.pallete_no
$$;

-- EX022: the lines of the invoices ('1') and general invoices ('2') dated between the two dates
-- ('yyyy-mm-dd'), both days included, cancelled ones left out.
CREATE OR REPLACE FUNCTION EX022_SELECT(p jsonb)
RETURNS TABLE ("INV_TYPE" text, "CUST_CODE" text, "COMMODITY_CODE" text, "INV_NO" text, "INV_DATE" text,
    "PACK_NO" text, "MAT_CODE" text, "SIZE" text, "MAT_SPEC" text, "INV_QTY" numeric, "INV_WT" numeric,
    "PRICE" numeric, "INV_AMT" numeric)
LANGUAGE sql AS $$
    SELECT inv_type, cust_code, commodity_code, inv_no, to_char(inv_date, 'DD/MM/YYYY'), pack_no, mat_code,
           size, mat_spec, inv_qty, inv_wt, price, inv_amt
    FROM (
        SELECT '1' AS inv_type, i.CUST_CODE::text AS cust_code, mt.COMMODITY_CODE::text AS commodity_code,
               i.INV_NO::text AS inv_no, i.INV_DATE AS inv_date, it.ITEM::int AS item, it.PACK_NO::text AS pack_no,
               it.MAT_CODE::text AS mat_code, it.SIZE::text AS size, mt.MAT_SPEC::text AS mat_spec,
               it.INV_QTY::numeric AS inv_qty, it.INV_WT::numeric AS inv_wt, it.PRICE::numeric AS price,
               it.INV_AMT::numeric AS inv_amt
        FROM CS_INVOICE i
             JOIN CS_INVOICE_ITEM it ON it.INV_NO = i.INV_NO
             LEFT JOIN CS_MATERIAL mt ON mt.MAT_CODE = it.MAT_CODE
        WHERE i.CANCEL_FLAG IS NULL AND it.CANCEL_FLAG IS NULL
        UNION ALL
        SELECT '2', g.CUST_CODE::text, NULL, g.INV_NO::text, g.INV_DATE, gi.ITEM::int, NULL, NULL, NULL,
               gi.DESCRPT::text, gi.INV_QTY::numeric, NULL, gi.INV_PRICE::numeric, gi.INV_AMT::numeric
        FROM CS_GEN_INVOICE g
             JOIN CS_GEN_INVOICE_ITEM gi ON gi.INV_NO = g.INV_NO
        WHERE g.CANCEL_FLAG IS NULL
    ) sale
    WHERE inv_date >= (p->>'BDATE')::date AND inv_date < (p->>'EDATE')::date + 1
    ORDER BY inv_type, inv_no, item
$$;

-- PC006: the passes of the month summed per job.
CREATE OR REPLACE FUNCTION PC006_SELECT(p jsonb)
RETURNS TABLE ("TYPE" text, "ORDER_SHEET_NO" text, "JOB_NO" text, "COIL_NO" text, "CUT_DATE" text,
    "MC_CODE" text, "ALLOY" text, "TOTAL_TIME" numeric, "TOTAL_WT" numeric, "TOTAL_CONVERTED_WT" numeric)
LANGUAGE sql AS $$
    SELECT JOB_TYPE, ORDER_SHEET_NO, JOB_NO, COIL_NO, to_char(CUT_DATE::date, 'DD/MM/YYYY'), MC_CODE, ALLOY,
           SUM(RUN_TIME), SUM(WT), SUM(CONVERTED_WT)
    FROM CS_PRODUCTION_JOB
    WHERE CUT_DATE >= make_date((p->>'YEAR')::int, (p->>'MONTH')::int, 1)
      AND CUT_DATE < make_date((p->>'YEAR')::int, (p->>'MONTH')::int, 1) + interval '1 month'
    GROUP BY JOB_TYPE, ORDER_SHEET_NO, JOB_NO, COIL_NO, CUT_DATE::date, MC_CODE, ALLOY
    ORDER BY MC_CODE, CUT_DATE::date, JOB_NO
$$;

-- PC001: the month's cost of each machine, made again on every run: its own expenses plus its share of
-- the factory supply costs, COST_RATIO over the sum of all ratios.
CREATE OR REPLACE FUNCTION CS_MACHINE_COST_EXEC(p jsonb)
RETURNS TABLE ("MC_CODE" text, "MACHINE_COST" numeric)
LANGUAGE sql AS $$
    DELETE FROM CS_MACHINE_COST WHERE YEAR = (p->>'YEAR')::int AND MONTH = (p->>'MONTH')::int;

    WITH expense AS (
        SELECT MC_CODE, AMOUNT FROM CS_MACHINE_EXPENSE
        WHERE YEAR = (p->>'YEAR')::int AND MONTH = (p->>'MONTH')::int
    ), machine AS (
        SELECT MC_CODE FROM expense WHERE MC_CODE IS NOT NULL
        UNION
        SELECT MC_CODE FROM CS_FACTORY_SUPPLY WHERE COST_RATIO IS NOT NULL
    ), cost AS (
        SELECT m.MC_CODE,
               COALESCE((SELECT SUM(e.AMOUNT) FROM expense e WHERE e.MC_CODE = m.MC_CODE), 0) AS direct_cost,
               COALESCE(ROUND((SELECT SUM(e.AMOUNT) FROM expense e WHERE e.MC_CODE IS NULL)
                   * f.COST_RATIO / NULLIF((SELECT SUM(COST_RATIO) FROM CS_FACTORY_SUPPLY), 0), 2), 0) AS supply_cost
        FROM machine m LEFT JOIN CS_FACTORY_SUPPLY f ON f.MC_CODE = m.MC_CODE
    )
    INSERT INTO CS_MACHINE_COST (YEAR, MONTH, MC_CODE, DIRECT_COST, SUPPLY_COST, MACHINE_COST, USER_ID, UPDATE_TIME)
    SELECT (p->>'YEAR')::int, (p->>'MONTH')::int, MC_CODE, direct_cost, supply_cost, direct_cost + supply_cost,
           p->>'USER_ID', now()
    FROM cost;

    SELECT MC_CODE::text, MACHINE_COST FROM CS_MACHINE_COST
    WHERE YEAR = (p->>'YEAR')::int AND MONTH = (p->>'MONTH')::int ORDER BY MC_CODE;
$$;

-- PC002: each machine's cost of the month (made by PC001) shared over the jobs it ran that month, in
-- proportion to their run time; made again on every run.
CREATE OR REPLACE FUNCTION MACHINE_PROCESS_COST_EXEC(p jsonb)
RETURNS TABLE ("MC_CODE" text, "JOB_NO" text, "PROCESS_COST" numeric)
LANGUAGE sql AS $$
    DELETE FROM CS_MACHINE_PROCESS_COST WHERE YEAR = (p->>'YEAR')::int AND MONTH = (p->>'MONTH')::int;

    WITH job AS (
        SELECT MC_CODE, JOB_NO, SUM(RUN_TIME) AS run_time
        FROM CS_PRODUCTION_JOB
        WHERE CUT_DATE >= make_date((p->>'YEAR')::int, (p->>'MONTH')::int, 1)
          AND CUT_DATE < make_date((p->>'YEAR')::int, (p->>'MONTH')::int, 1) + interval '1 month'
        GROUP BY MC_CODE, JOB_NO
    )
    INSERT INTO CS_MACHINE_PROCESS_COST (YEAR, MONTH, MC_CODE, JOB_NO, RUN_TIME, PROCESS_COST, USER_ID, UPDATE_TIME)
    SELECT c.YEAR, c.MONTH, j.MC_CODE, j.JOB_NO, j.run_time,
           COALESCE(ROUND(c.MACHINE_COST * j.run_time
               / NULLIF(SUM(j.run_time) OVER (PARTITION BY j.MC_CODE), 0), 2), 0),
           p->>'USER_ID', now()
    FROM job j
         JOIN CS_MACHINE_COST c ON c.MC_CODE = j.MC_CODE
    WHERE c.YEAR = (p->>'YEAR')::int AND c.MONTH = (p->>'MONTH')::int;

    SELECT MC_CODE::text, JOB_NO::text, PROCESS_COST FROM CS_MACHINE_PROCESS_COST
    WHERE YEAR = (p->>'YEAR')::int AND MONTH = (p->>'MONTH')::int ORDER BY MC_CODE, JOB_NO;
$$;

-- PC007: p_ACTION 'A' adds a machine's ratio, 'U' updates it; both stamp the user and the time.
CREATE OR REPLACE FUNCTION PC007_SAVE(p jsonb)
RETURNS TABLE ("MC_CODE" text)
LANGUAGE sql AS $$
    INSERT INTO CS_FACTORY_SUPPLY (MC_CODE, COST_RATIO, USER_ID, UPDATE_TIME)
    SELECT p->>'p_MCCODE', (p->>'p_COST_RATIO')::numeric, p->>'p_USER_ID', now()
    WHERE p->>'p_ACTION' = 'A';

    UPDATE CS_FACTORY_SUPPLY
    SET COST_RATIO = (p->>'p_COST_RATIO')::numeric, USER_ID = p->>'p_USER_ID', UPDATE_TIME = now()
    WHERE MC_CODE = p->>'p_MCCODE' AND p->>'p_ACTION' = 'U';

    SELECT p->>'p_MCCODE';
$$;

CREATE OR REPLACE FUNCTION PC007_DELETE(p jsonb)
RETURNS TABLE ("MC_CODE" text)
LANGUAGE sql AS $$
    DELETE FROM CS_FACTORY_SUPPLY WHERE MC_CODE = p->>'p_MCCODE';

    SELECT p->>'p_MCCODE';
$$;

-- Seed rows: a material, a mother coil in stock and a pack cut from it, an invoice and a general invoice,
-- the factory supply ratios, a month of machine expenses and of production.
INSERT INTO CS_MATERIAL (MAT_CODE, MAT_ABV, MAT_KIND, MAT_TYPE, MAT_SPEC, MAT_THICK, COMMODITY_CODE, USER_ID, UPDATE_TIME)
VALUES ('AL1100H14', 'AL11', 'ALUMINIUM', 'SHEET', 'A1100-H14', '1.00', '7606.12', 'SEED', now())
ON CONFLICT DO NOTHING;

INSERT INTO CS_Mother_Coil (mat_no, in_type, in_no, coil_no, grade, size, in_date, unit_price_thb, in_qty, in_wt,
    remain_qty, remain_wt, mat_code, in_flag, user_id, update_time)
VALUES ('MC2401001', 'IMP', 'IV-IMP-2401', 'C24-001', 'A1100', '1.00X1219XC', '2024-01-10', 95.5, 1, 5200, 1, 3200,
        'AL1100H14', '*', 'SEED', now())
ON CONFLICT DO NOTHING;

INSERT INTO CS_Finish_Goods (pack_no, grade, mat_no, order_no, coil_no, in_mc, cust_code, in_no, in_type, mat_code,
    size, in_date, in_qty, in_wt, remain_qty, remain_wt, in_flag, user_id, update_time)
VALUES ('P2401001', 'A1100', 'MC2401001', 'OS-2401', 'C24-001', 'SL01', 'C0001', 'J2401001', 'CUT', 'AL1100H14',
        '1.00X1219X2438', '2024-01-15', 250, 2000, 250, 2000, '*', 'SEED', now())
ON CONFLICT DO NOTHING;

INSERT INTO CS_INVOICE (INV_NO, INV_DATE, DUE_DATE, CUST_CODE, INV_AMT, VAT_PCT, USER_ID, UPDATE_DATE)
VALUES ('IV2401901', '2024-01-20', '2024-02-19', 'C0001', 24000, 7, 'SEED', now())
ON CONFLICT DO NOTHING;

INSERT INTO CS_INVOICE_ITEM (INV_NO, ITEM, PACK_NO, MAT_NO, DO_QTY, DO_WT, INV_QTY, INV_WT, PRICE, INV_AMT, MAT_CODE,
    PRC_TYPE, SIZE)
VALUES ('IV2401901', 1, 'P2401002', 'MC2401001', 100, 200, 100, 200, 120, 24000, 'AL1100H14', '2', '1.00X1219X2438')
ON CONFLICT DO NOTHING;

INSERT INTO CS_GEN_INVOICE (INV_NO, INV_DATE, VAT_PCT, INV_AMT, VAT_AMT, YEAR, MONTH, CUST_CODE, CUST_NAME,
    SCRAP_FLAG, USER_ID, UPDATE_DATE)
VALUES ('GI2401901', '2024-01-25', 7, 3000, 210, 2024, 1, 'C0001', 'SEED CUSTOMER', '*', 'SEED', now())
ON CONFLICT DO NOTHING;

INSERT INTO CS_GEN_INVOICE_ITEM (INV_NO, ITEM, DESCRPT, INV_AMT, INV_QTY, INV_PRICE)
VALUES ('GI2401901', 1, 'ALUMINIUM SCRAP', 3000, 100, 30)
ON CONFLICT DO NOTHING;

INSERT INTO CS_FACTORY_SUPPLY (MC_CODE, COST_RATIO, USER_ID, UPDATE_TIME)
VALUES ('SL01', 60, 'SEED', now()), ('CL01', 40, 'SEED', now())
ON CONFLICT DO NOTHING;

INSERT INTO CS_MACHINE_EXPENSE (YEAR, MONTH, EXPENSE_CODE, MC_CODE, AMOUNT)
SELECT 2024, 1, v.code, v.mc, v.amount
FROM (VALUES ('DEPRECIATION', 'SL01', 30000), ('DEPRECIATION', 'CL01', 20000), ('ELECTRICITY', NULL, 10000))
     AS v (code, mc, amount)
WHERE NOT EXISTS (SELECT 1 FROM CS_MACHINE_EXPENSE WHERE YEAR = 2024 AND MONTH = 1);

INSERT INTO CS_PRODUCTION_JOB (JOB_NO, ITEM, JOB_TYPE, ORDER_SHEET_NO, COIL_NO, MC_CODE, ALLOY, CUT_DATE, RUN_TIME,
    WT, CONVERTED_WT)
VALUES ('J2401001', 1, 'SLIT', 'OS-2401', 'C24-001', 'SL01', 'A1100', '2024-01-15', 3, 1200, 1320),
       ('J2401001', 2, 'SLIT', 'OS-2401', 'C24-001', 'SL01', 'A1100', '2024-01-15', 2, 800, 880),
       ('J2401002', 1, 'CUT', 'OS-2402', 'C24-001', 'CL01', 'A1100', '2024-01-16', 4, 2000, 2000)
ON CONFLICT DO NOTHING;
