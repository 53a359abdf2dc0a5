-- Oracle stand-in: Oracle functions that MariaDB 10.11 lacks, used by the program's SQL.
-- Dates become day numbers (TO_DAYS), so that TRUNC(a) - TRUNC(b) is a number of days as in
-- Oracle (MariaDB would subtract DATETIMEs as YYYYMMDDhhmmss numbers).
--   TRUNC(date or datetime)  the day number of its date part
--   TRUNC(number)            the number without its fraction (a day number passes through)
--   TO_DATE(text, mask)      the day number of a day-first date: masks DD/MM/YYYY, DD-MM-YYYY;
--                            the text may use any punctuation, 1 or 2 digit day and month, and
--                            a time part after a space, which is ignored.
--   Both functions return BIGINT, so TRUNC(a) - TRUNC(b) reaches .NET as Int64 (Long).
-- The parameters are text: MariaDB hands a DATE or DATETIME over as 'YYYY-MM-DD[ hh:mm:ss]' and
-- a number as its digits. Created in sql_mode '' (ORACLE mode wants PL/SQL syntax); callers run
-- under ORACLE.
SET sql_mode = '';

DROP FUNCTION IF EXISTS TRUNC;
DROP FUNCTION IF EXISTS TO_DATE;

DELIMITER //

CREATE FUNCTION TRUNC(x VARCHAR(64)) RETURNS BIGINT DETERMINISTIC
BEGIN
    IF x IS NULL THEN
        RETURN NULL;
    ELSEIF x REGEXP '^[0-9]{4}-[0-9]{2}-[0-9]{2}' THEN
        RETURN TO_DAYS(LEFT(x, 10));
    ELSEIF x REGEXP '^[-+]?([0-9]+[.]?[0-9]*|[.][0-9]+)([eE][-+]?[0-9]+)?$' THEN
        RETURN TRUNCATE(x, 0);
    END IF;
    SET x = CONCAT('TRUNC: not a date or a number: ', LEFT(x, 30));
    SIGNAL SQLSTATE '22007' SET MESSAGE_TEXT = x;
END//

CREATE FUNCTION TO_DATE(txt VARCHAR(64), mask VARCHAR(64)) RETURNS BIGINT DETERMINISTIC
BEGIN
    DECLARE s VARCHAR(200);
    DECLARE d DATE;
    IF txt IS NULL OR TRIM(txt) = '' THEN
        RETURN NULL;
    END IF;
    IF UPPER(REGEXP_REPLACE(mask, '[^A-Za-z]', '')) NOT LIKE 'DDMMYYYY%' THEN
        SIGNAL SQLSTATE '22007' SET MESSAGE_TEXT = 'TO_DATE: only DD/MM/YYYY masks are supported';
    END IF;
    -- day, month and year, each run of punctuation becoming one '/'
    SET s = SUBSTRING_INDEX(TRIM(txt), ' ', 1);
    IF s REGEXP '^[0-9]{1,2}[^0-9A-Za-z]+[0-9]{1,2}[^0-9A-Za-z]+[0-9]{1,4}$' THEN
        SET s = REGEXP_REPLACE(s, '[^0-9]+', '/');
        SET d = STR_TO_DATE(s, '%e/%c/%Y');
    END IF;
    IF d IS NULL OR DAYOFMONTH(d) = 0 OR MONTH(d) = 0 THEN
        SET s = CONCAT('TO_DATE: not a valid date for ', mask, ': ', LEFT(txt, 30));
        SIGNAL SQLSTATE '22007' SET MESSAGE_TEXT = s;
    END IF;
    RETURN TO_DAYS(d);
END//

DELIMITER ;
