-- What Global.vb and the start-up read: the active branch, the VAT rate, the accounting lock of a
-- month and the lock of a document. A procedure NAME is a function NAME(p jsonb) that reads its
-- parameters as p->>'NAME' (spelt as the caller spells them, without @).

-- Exactly one active branch (USE_FLAG '*'); HEADOFFICE_FLAG '*' opens the head-office menu page.
INSERT INTO CS_ACCOUNT_BRANCH (ACC_BRANCH_CODE, BRANCH_CODE, BRANCH_NAME_ENG, USE_FLAG, HEADOFFICE_FLAG, FREEZONE_FLAG)
VALUES ('01', '01', 'HEAD OFFICE', '*', '*', NULL);

INSERT INTO CS_LOV_MASTER (PARAM, VALUE) VALUES ('VAT_RATE', '7');

-- LOCKED 'Y' when the accounting lock of the date's year and month is set, else 'N'. A date that
-- is no date is an error.
CREATE FUNCTION IS_YEARMONTH_LOCKED_ACCOUNT(p jsonb) RETURNS TABLE (LOCKED varchar) LANGUAGE plpgsql AS $$
DECLARE
    process_date date := (p->>'p_process_date')::date;
BEGIN
    RETURN QUERY
    SELECT CASE WHEN EXISTS (SELECT FROM CS_YEARMONTH_LOCK L
                              WHERE L.LOCK_YEAR = extract(year FROM process_date)
                                AND L.LOCK_MONTH = extract(month FROM process_date)
                                AND L.ACCOUNT_LOCK_FLAG = '*')
                THEN 'Y' ELSE 'N' END::varchar;
END
$$;

-- Locks a document of the register: P_INV_TYPE '1' invoice, '2' general invoice, '3' debit note,
-- '4' credit note.
CREATE FUNCTION LOCK1_SAVE(p jsonb) RETURNS void LANGUAGE sql AS $$
    UPDATE CS_INVOICE_NEW SET LOCK_FLAG = '*'
     WHERE TRANS_NO = p->>'P_INV_NO' AND TRANS_TYPE = p->>'P_INV_TYPE'
$$;
