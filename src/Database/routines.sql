-- Norrolio stored procedures (MariaDB 10.11): every procedure the program CALLs, plus a few private helpers
-- (named norrolio_*) that they share. Load after schema.sql; the stored functions are in functions.sql.
--
-- Printable text (pos_purchases.line1..line4, pos_hold_on.line1, pos_withdrawals.line1, pos_user_reports.line1)
-- --------------------------------------------------------------------------------------------------------------
-- Lines are separated by CR LF. Every line starts with a tag ##XYZ## that the program's printer and screen code
-- (GetFontToUsePrintFormat) strips before drawing the rest of the line:
--   X = style      R regular, I italic, J bold italic, B bold
--   Y = size       S small (38 characters a line), M medium (28), L large (23), X extra large (19)
--   Z = alignment  L left, C centre, R right
-- Two-column lines ("2 Café ... 5.00") are built here at exactly the width of their size, the amount at the right
-- edge, so the left alignment leaves them as they are. Amounts have two decimals; credit notes carry negative amounts.
-- The receipt of a bill is cut in four parts whose concatenation is the whole text:
--   line1 header (receipt header of the till, tax numbers, receipt and transaction numbers, date, mentions),
--   line2 the bill lines (with combo components and discounts), line3 the totals, line4 the tenders and the footer.
-- Example (a cash sale with a combo, a 10 % discount on two coffees and cash rounding):
--   ##BMC##Café Norrolio
--   ##RSC##100 rue Principale, Montréal QC
--   ##RSC##TPS 567891234RT0001
--   ##RSC##TVQ 5678912340TQ0001
--   ##RSL##--------------------------------------
--   ##RSL##RECEIPT 1                TRANS A000001
--   ##RSL##DATE               2025-03-14 10:21:05
--   ##RSL##USER                    Marie Tremblay
--   ##RSL##--------------------------------------
--   ##RSL##2 Café                            5.00
--   ##RSL##1 Combo déjeuner                  9.99
--   ##RSL##   1 Jus
--   ##RSL##   1 Muffin                       2.25
--   ##RSL##1 Beigne                          1.50
--   ##RSL##   DISCOUNT 10% x2 Café          -0.50
--   ##RSL##--------------------------------------
--   ##RSL##SUBTOTAL                         18.24
--   ##RSL##TPS                               0.91
--   ##RSL##TVQ                               1.82
--   ##BML##TOTAL                  20.97
--   ##RSL##--------------------------------------
--   ##RSL##CASH                             20.99
--   ##RSL##ROUNDING                          0.02
--   ##RSL##PAID                             25.00
--   ##RSL##CHANGE                            4.01
--   ##RSL##
--   ##RSC##MERCI! / THANK YOU!
--
-- Which bills are sales: a bill counts in the sales of a period when modImpr = 'FAC' and status <> 'CANCELED'.
-- Copies (DUP, RPR) repeat the amounts of their original; a full refund (ANN) is a credit note with negated amounts
-- and marks its original 'CANCELED'; a partial refund is a 'FAC' bill with status 'PARTIAL-REFUND' and negative
-- amounts; a payment-type change is a corrected bill (same transaction number, next version) and marks the bill it
-- replaces 'CANCELED'; a voided transaction is stored with status 'CANCELED'.

SET NAMES utf8mb4;

DELIMITER $$

-- ==============================================================================================================
-- Private helpers
-- ==============================================================================================================

-- Text from the program (amounts are bound as strings, "12.5", "-3", "1E-05") to an amount; anything that is not a
-- number gives 0 instead of an error.
DROP PROCEDURE IF EXISTS norrolio_to_amount$$
CREATE PROCEDURE norrolio_to_amount(IN p_text TEXT, OUT p_value DECIMAL(14,2))
BEGIN
  DECLARE v_text VARCHAR(100) DEFAULT TRIM(LEFT(IFNULL(p_text, ''), 100));
  IF v_text REGEXP '^[-+]?0*([0-9]{1,11}([.][0-9]*)?|[.][0-9]+)$' THEN
    SET p_value = CAST(v_text AS DECIMAL(14,2));
  ELSEIF v_text REGEXP '^[-+]?([0-9]+([.][0-9]*)?|[.][0-9]+)[eE][-+]?[0-9]{1,3}$'
         AND ABS(CAST(v_text AS DOUBLE)) < 100000000000 THEN
    SET p_value = CAST(CAST(v_text AS DOUBLE) AS DECIMAL(14,2));
  ELSE
    SET p_value = 0;
  END IF;
END$$

-- Text to a whole number (0 when it is not one).
DROP PROCEDURE IF EXISTS norrolio_to_int$$
CREATE PROCEDURE norrolio_to_int(IN p_text TEXT, OUT p_value INT)
BEGIN
  DECLARE v_amount DECIMAL(14,2);
  CALL norrolio_to_amount(p_text, v_amount);
  SET p_value = CAST(TRUNCATE(v_amount, 0) AS SIGNED);
END$$

-- Text to a date with the given STR_TO_DATE format; NULL (never an error) when it does not parse.
DROP PROCEDURE IF EXISTS norrolio_to_datetime$$
CREATE PROCEDURE norrolio_to_datetime(IN p_text TEXT, IN p_format VARCHAR(50), OUT p_value DATETIME)
BEGIN
  DECLARE CONTINUE HANDLER FOR SQLEXCEPTION SET p_value = NULL;
  SET p_value = NULL;
  IF p_text IS NOT NULL AND TRIM(p_text) <> '' THEN
    SET p_value = STR_TO_DATE(TRIM(p_text), p_format);
  END IF;
END$$

-- Width of a line in the size letter of a tag (2nd letter): S 38, M 28, L 23, X 19 characters.
DROP PROCEDURE IF EXISTS norrolio_text_width$$
CREATE PROCEDURE norrolio_text_width(IN p_tag VARCHAR(3), OUT p_width INT)
BEGIN
  SET p_width = CASE UPPER(SUBSTRING(p_tag, 2, 1)) WHEN 'M' THEN 28 WHEN 'L' THEN 23 WHEN 'X' THEN 19 ELSE 38 END;
END$$

-- Appends one tagged line: p_left alone, or p_left and p_right as two columns filling the width of the tag's size.
DROP PROCEDURE IF EXISTS norrolio_text_line$$
CREATE PROCEDURE norrolio_text_line(INOUT p_text LONGTEXT, IN p_tag VARCHAR(3), IN p_left TEXT, IN p_right TEXT)
BEGIN
  DECLARE v_width INT;
  DECLARE v_left TEXT;
  DECLARE v_right TEXT;
  CALL norrolio_text_width(p_tag, v_width);
  SET v_left = REPLACE(REPLACE(REPLACE(IFNULL(p_left, ''), CHAR(13 USING utf8mb4), ' '), CHAR(10 USING utf8mb4), ' '), CHAR(9 USING utf8mb4), ' ');
  IF p_right IS NULL OR p_right = '' THEN
    IF UPPER(SUBSTRING(p_tag, 3, 1)) = 'C' THEN
      SET v_left = TRIM(v_left);
    END IF;
    SET v_left = LEFT(v_left, v_width);
  ELSE
    SET v_right = LEFT(REPLACE(REPLACE(p_right, CHAR(13 USING utf8mb4), ' '), CHAR(10 USING utf8mb4), ' '), v_width - 2);
    SET v_left = CONCAT(RPAD(LEFT(v_left, v_width - CHAR_LENGTH(v_right) - 1), v_width - CHAR_LENGTH(v_right), ' '),
                        v_right);
  END IF;
  SET p_text = CONCAT(IFNULL(p_text, ''), '##', p_tag, '##', v_left, CHAR(13 USING utf8mb4), CHAR(10 USING utf8mb4));
END$$

-- Appends a label and an amount with two decimals.
DROP PROCEDURE IF EXISTS norrolio_text_amount$$
CREATE PROCEDURE norrolio_text_amount(INOUT p_text LONGTEXT, IN p_tag VARCHAR(3), IN p_label TEXT, IN p_amount DECIMAL(14,2))
BEGIN
  CALL norrolio_text_line(p_text, p_tag, p_label, CAST(IFNULL(p_amount, 0) AS CHAR));
END$$

-- Appends a text over as many lines as it needs (cut at spaces), each line with the tag; line breaks in the text
-- start new lines.
DROP PROCEDURE IF EXISTS norrolio_text_wrap$$
CREATE PROCEDURE norrolio_text_wrap(INOUT p_text LONGTEXT, IN p_tag VARCHAR(3), IN p_content TEXT)
BEGIN
  DECLARE v_width INT;
  DECLARE v_rest TEXT;
  DECLARE v_para TEXT;
  DECLARE v_chunk TEXT;
  DECLARE v_cut INT;
  CALL norrolio_text_width(p_tag, v_width);
  SET v_rest = REPLACE(REPLACE(REPLACE(IFNULL(p_content, ''), CHAR(13, 10 USING utf8mb4), CHAR(10 USING utf8mb4)), CHAR(13 USING utf8mb4), CHAR(10 USING utf8mb4)), CHAR(9 USING utf8mb4), ' ');
  paragraphs: LOOP
    IF LOCATE(CHAR(10 USING utf8mb4), v_rest) > 0 THEN
      SET v_para = SUBSTRING_INDEX(v_rest, CHAR(10 USING utf8mb4), 1);
      SET v_rest = SUBSTRING(v_rest, LOCATE(CHAR(10 USING utf8mb4), v_rest) + 1);
    ELSE
      SET v_para = v_rest;
      SET v_rest = NULL;
    END IF;
    SET v_para = TRIM(v_para);
    IF v_para = '' THEN
      CALL norrolio_text_line(p_text, p_tag, '', NULL);
    END IF;
    WHILE v_para <> '' DO
      IF CHAR_LENGTH(v_para) <= v_width THEN
        SET v_chunk = v_para;
        SET v_para = '';
      ELSE
        SET v_cut = LOCATE(' ', REVERSE(LEFT(v_para, v_width + 1)));
        IF v_cut > 0 AND v_width + 1 - v_cut > 0 THEN
          SET v_chunk = LEFT(v_para, v_width + 1 - v_cut);
        ELSE
          SET v_chunk = LEFT(v_para, v_width);
        END IF;
        SET v_para = TRIM(SUBSTRING(v_para, CHAR_LENGTH(v_chunk) + 1));
      END IF;
      CALL norrolio_text_line(p_text, p_tag, TRIM(v_chunk), NULL);
    END WHILE;
    IF v_rest IS NULL THEN
      LEAVE paragraphs;
    END IF;
  END LOOP;
END$$

-- A quantity as printed: 2 for 2.00, 1.50 otherwise.
DROP PROCEDURE IF EXISTS norrolio_text_qty$$
CREATE PROCEDURE norrolio_text_qty(IN p_qty DECIMAL(12,2), OUT p_text VARCHAR(30))
BEGIN
  SET p_qty = IFNULL(p_qty, 0);
  IF p_qty = TRUNCATE(p_qty, 0) THEN
    SET p_text = CAST(CAST(p_qty AS SIGNED) AS CHAR);
  ELSE
    SET p_text = CAST(p_qty AS CHAR);
  END IF;
END$$

-- The printed transaction number of a bill: prefix, number on 6 digits, "-version" when not 0 (A000012, A000012-1).
DROP PROCEDURE IF EXISTS norrolio_trans_number$$
CREATE PROCEDURE norrolio_trans_number(IN p_prefix VARCHAR(10), IN p_idtrans INT, IN p_version INT, OUT p_text VARCHAR(40))
BEGIN
  DECLARE v_number VARCHAR(20) DEFAULT CAST(IFNULL(p_idtrans, 0) AS CHAR);
  IF CHAR_LENGTH(v_number) < 6 THEN
    SET v_number = LPAD(v_number, 6, '0');
  END IF;
  SET p_text = CONCAT(IFNULL(p_prefix, ''), v_number, IF(IFNULL(p_version, 0) <> 0, CONCAT('-', p_version), ''));
END$$

-- Prefix of the transaction numbers of a till: A for till 1, B for till 2... (A past Z).
DROP PROCEDURE IF EXISTS norrolio_trans_prefix$$
CREATE PROCEDURE norrolio_trans_prefix(IN p_idcashier INT, OUT p_prefix VARCHAR(10))
BEGIN
  SET p_prefix = IF(p_idcashier BETWEEN 1 AND 26, CHAR(64 + p_idcashier USING utf8mb4), 'A');
END$$

-- Gives the next transaction number of a till (highest number given so far + 1) and records it in
-- pos_transactions_websrm.
DROP PROCEDURE IF EXISTS norrolio_next_trans$$
CREATE PROCEDURE norrolio_next_trans(IN p_idcashier INT, IN p_idbatch INT, IN p_idpurchase INT, IN p_prefix VARCHAR(10),
                                     OUT p_idtrans INT)
BEGIN
  SET p_idtrans = GREATEST(
      IFNULL((SELECT MAX(idtrans) FROM pos_transactions_websrm WHERE idcashier = p_idcashier AND idtrans_prefix = p_prefix), 0),
      IFNULL((SELECT MAX(idtrans) FROM pos_purchases WHERE idcashier = p_idcashier AND idtrans_prefix = p_prefix), 0)) + 1;
  INSERT INTO pos_transactions_websrm (idtrans, idcashier, idbatch, idpurchase, trans_date, idtrans_prefix)
  VALUES (p_idtrans, p_idcashier, IFNULL(p_idbatch, 0), p_idpurchase, NOW(), p_prefix);
END$$

-- The open period (batch) of a till, else p_default.
DROP PROCEDURE IF EXISTS norrolio_current_batch$$
CREATE PROCEDURE norrolio_current_batch(IN p_idcashier INT, IN p_default INT, OUT p_batch INT)
BEGIN
  SET p_batch = IFNULL((SELECT MAX(id) FROM pos_cashiers_operations WHERE idcashier = p_idcashier AND CLOSEDATE IS NULL),
                       IFNULL(p_default, 0));
END$$

-- NOW() moved from the till's offset (p_utc, "UTC-05:00") to the tax authority's (p_utc_websrm), in whole hours,
-- as yyyyMMddHHmmss.
DROP PROCEDURE IF EXISTS norrolio_websrm_dattrans$$
CREATE PROCEDURE norrolio_websrm_dattrans(IN p_utc VARCHAR(64), IN p_utc_websrm VARCHAR(64), OUT p_text VARCHAR(14))
BEGIN
  DECLARE v_from INT DEFAULT 0;
  DECLARE v_to INT DEFAULT 0;
  DECLARE v_hours TEXT;
  IF IFNULL(p_utc, '') <> IFNULL(p_utc_websrm, '') AND p_utc REGEXP '^UTC[-+]?[0-9]{1,2}' AND p_utc_websrm REGEXP '^UTC[-+]?[0-9]{1,2}' THEN
    SET v_hours = SUBSTRING_INDEX(SUBSTRING(p_utc, 4), ':', 1);
    CALL norrolio_to_int(v_hours, v_from);
    SET v_hours = SUBSTRING_INDEX(SUBSTRING(p_utc_websrm, 4), ':', 1);
    CALL norrolio_to_int(v_hours, v_to);
  END IF;
  SET p_text = DATE_FORMAT(NOW() + INTERVAL (v_to - v_from) HOUR, '%Y%m%d%H%i%s');
END$$

-- Writes the receipt text of a bill (line1..line4) from its stored rows: the till's header, the bill's numbers and
-- mentions, its lines with combo components, its discounts, totals and tenders.
DROP PROCEDURE IF EXISTS norrolio_write_receipt$$
CREATE PROCEDURE norrolio_write_receipt(IN p_idcashier INT, IN p_idpurchase INT)
BEGIN
  DECLARE v_done INT DEFAULT 0;
  DECLARE v_head LONGTEXT DEFAULT '';
  DECLARE v_body LONGTEXT DEFAULT '';
  DECLARE v_totals LONGTEXT DEFAULT '';
  DECLARE v_tenders LONGTEXT DEFAULT '';
  DECLARE v_sep VARCHAR(38) DEFAULT REPEAT('-', 38);
  DECLARE v_found INT DEFAULT 0;
  DECLARE v_fecha DATETIME;
  DECLARE v_items, v_subtotal, v_tps, v_tvq, v_total, v_paid, v_change, v_tip, v_adjust DECIMAL(14,2);
  DECLARE v_cash, v_debit, v_credit, v_cheque, v_gift, v_ecom, v_cashback, v_extra DECIMAL(14,2);
  DECLARE v_userid, v_web_order VARCHAR(100);
  DECLARE v_typepayment VARCHAR(30);
  DECLARE v_status VARCHAR(20);
  DECLARE v_mod VARCHAR(3);
  DECLARE v_idtrans, v_version, v_ref INT;
  DECLARE v_prefix VARCHAR(10);
  DECLARE v_trans_text, v_ref_trans VARCHAR(40);
  DECLARE v_ref_date DATETIME;
  DECLARE v_header TEXT;
  DECLARE v_first INT DEFAULT 1;
  DECLARE v_line TEXT;
  DECLARE v_tps_no, v_tvq_no, v_user_name TEXT;
  DECLARE v_qty DECIMAL(12,2);
  DECLARE v_cost DECIMAL(14,2);
  DECLARE v_name VARCHAR(255);
  DECLARE v_combo INT;
  DECLARE v_combo_json LONGTEXT;
  DECLARE v_qty_text, v_pct_text VARCHAR(30);
  DECLARE v_i, v_n INT;
  DECLARE v_c_qty DECIMAL(12,2);
  DECLARE v_c_name TEXT;
  DECLARE v_c_price DECIMAL(14,2);
  DECLARE v_lines_sum DECIMAL(14,2) DEFAULT 0;
  DECLARE v_d_pct DECIMAL(6,2);
  DECLARE v_d_amount DECIMAL(14,2);
  DECLARE v_diff DECIMAL(14,2);
  DECLARE v_text LONGTEXT;
  DECLARE cur_lines CURSOR FOR
    SELECT quantity, cost, product_name, combo, combo_details
      FROM pos_purchases_det
     WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase
     ORDER BY orden;
  DECLARE cur_discounts CURSOR FOR
    SELECT d.QUANTITY, d.PORCENTAJE, ROUND(d.QUANTITY * d.price, 2),
           IFNULL((SELECT MIN(pd.product_name) FROM pos_purchases_det pd
                    WHERE pd.idcashier = d.idcashier AND pd.idpurchase = d.idpurchase AND pd.idproduct = d.IDPRODUCT),
                  CONCAT('#', d.IDPRODUCT))
      FROM pos_purchases_discount d
     WHERE d.idcashier = p_idcashier AND d.idpurchase = p_idpurchase
     ORDER BY d.id;
  DECLARE CONTINUE HANDLER FOR NOT FOUND SET v_done = 1;

  SELECT COUNT(*) INTO v_found FROM pos_purchases WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase;
  IF v_found > 0 THEN
    SELECT fecha, items, subtotal, taxtps, taxtvq, total, totalamountpay, vuelto, amountpaytip, adjustment,
           totalcash, totaldebit, totalcredit, totalcheque, totalgift, totalecom, cashback, extradebit,
           userid, web_order_id, typepayment, status, modImpr, idtrans, idtrans_version, idtrans_prefix,
           IFNULL(idpurchase_ref, 0)
      INTO v_fecha, v_items, v_subtotal, v_tps, v_tvq, v_total, v_paid, v_change, v_tip, v_adjust,
           v_cash, v_debit, v_credit, v_cheque, v_gift, v_ecom, v_cashback, v_extra,
           v_userid, v_web_order, v_typepayment, v_status, v_mod, v_idtrans, v_version, v_prefix, v_ref
      FROM pos_purchases
     WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase;

    -- Header of the till, one centred line per line of pos_cashiers.headerReceipt, the first one in bold.
    SET v_header = (SELECT headerReceipt FROM pos_cashiers WHERE idcashier = p_idcashier);
    SET v_header = REPLACE(REPLACE(IFNULL(v_header, ''), CHAR(13, 10 USING utf8mb4), CHAR(10 USING utf8mb4)), CHAR(13 USING utf8mb4), CHAR(10 USING utf8mb4));
    WHILE v_header <> '' DO
      IF LOCATE(CHAR(10 USING utf8mb4), v_header) > 0 THEN
        SET v_line = TRIM(SUBSTRING_INDEX(v_header, CHAR(10 USING utf8mb4), 1));
        SET v_header = SUBSTRING(v_header, LOCATE(CHAR(10 USING utf8mb4), v_header) + 1);
      ELSE
        SET v_line = TRIM(v_header);
        SET v_header = '';
      END IF;
      IF v_line <> '' THEN
        IF v_first = 1 THEN
          CALL norrolio_text_wrap(v_head, 'BMC', v_line);
          SET v_first = 0;
        ELSE
          CALL norrolio_text_wrap(v_head, 'RSC', v_line);
        END IF;
      END IF;
    END WHILE;

    -- Tax numbers of the mandatary the till is registered to.
    SELECT JSON_UNQUOTE(JSON_EXTRACT(m.attributes, '$.tps_number')), JSON_UNQUOTE(JSON_EXTRACT(m.attributes, '$.tvq_number'))
      INTO v_tps_no, v_tvq_no
      FROM norrelix_cash_registers c
      JOIN norrelix_mandataries m ON CAST(m.id AS CHAR) = JSON_UNQUOTE(JSON_EXTRACT(c.attributes, '$.mandataries_id'))
     WHERE c.id = p_idcashier
     LIMIT 1;
    IF IFNULL(v_tps_no, '') NOT IN ('', 'null') THEN
      CALL norrolio_text_line(v_head, 'RSC', CONCAT('TPS ', v_tps_no), NULL);
    END IF;
    IF IFNULL(v_tvq_no, '') NOT IN ('', 'null') THEN
      CALL norrolio_text_line(v_head, 'RSC', CONCAT('TVQ ', v_tvq_no), NULL);
    END IF;
    SET v_done = 0;

    CALL norrolio_text_line(v_head, 'RSL', v_sep, NULL);
    CALL norrolio_trans_number(v_prefix, v_idtrans, v_version, v_trans_text);
    CALL norrolio_text_line(v_head, 'RSL', CONCAT('RECEIPT ', p_idpurchase), CONCAT('TRANS ', v_trans_text));
    CALL norrolio_text_line(v_head, 'RSL', 'DATE', DATE_FORMAT(v_fecha, '%Y-%m-%d %H:%i:%s'));
    SET v_user_name = (SELECT TRIM(CONCAT(IFNULL(JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.first_name')), ''), ' ',
                                          IFNULL(JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.family_name')), '')))
                         FROM system_users WHERE CAST(id AS CHAR) = v_userid);
    IF IFNULL(v_user_name, '') = '' THEN
      SET v_user_name = v_userid;
    END IF;
    IF IFNULL(v_user_name, '') <> '' THEN
      CALL norrolio_text_line(v_head, 'RSL', 'USER', v_user_name);
    END IF;
    IF IFNULL(v_web_order, '') <> '' THEN
      CALL norrolio_text_line(v_head, 'RSL', 'ORDER', v_web_order);
    END IF;

    -- Mentions: copy, credit note, void, corrected bill.
    IF v_ref <> 0 THEN
      SELECT idtrans_prefix, idtrans, idtrans_version, fecha INTO v_prefix, v_idtrans, v_version, v_ref_date
        FROM pos_purchases WHERE idcashier = p_idcashier AND idpurchase = v_ref;
      SET v_done = 0;
      CALL norrolio_trans_number(v_prefix, v_idtrans, v_version, v_ref_trans);
    END IF;
    IF v_mod = 'DUP' THEN
      CALL norrolio_text_line(v_head, 'RSL', v_sep, NULL);
      CALL norrolio_text_line(v_head, 'BMC', '*** COPIE DU COMMERÇANT ***', NULL);
      CALL norrolio_text_line(v_head, 'RSC', CONCAT('COPIE DE LA FACTURE ', v_ref), NULL);
    ELSEIF v_mod = 'RPR' THEN
      CALL norrolio_text_line(v_head, 'RSL', v_sep, NULL);
      CALL norrolio_text_line(v_head, 'BMC', '*** REPRODUCTION ***', NULL);
      CALL norrolio_text_line(v_head, 'RSC', CONCAT('COPIE DE LA FACTURE ', v_ref), NULL);
    END IF;
    IF v_mod = 'ANN' OR v_status = 'PARTIAL-REFUND' THEN
      CALL norrolio_text_line(v_head, 'RSL', v_sep, NULL);
      CALL norrolio_text_line(v_head, 'BMC', 'NOTE DE CRÉDIT', NULL);
      CALL norrolio_text_line(v_head, 'RSC',
                              IF(v_status = 'PARTIAL-REFUND', 'REMBOURSEMENT PARTIEL / PARTIAL REFUND', 'REMBOURSEMENT / REFUND'),
                              NULL);
    ELSEIF v_mod = 'FAC' AND v_ref <> 0 THEN
      CALL norrolio_text_line(v_head, 'RSL', v_sep, NULL);
      CALL norrolio_text_line(v_head, 'BMC', 'FACTURE CORRIGÉE', NULL);
      CALL norrolio_text_line(v_head, 'RSC', 'CHANGEMENT DU MODE DE PAIEMENT', NULL);
    END IF;
    IF v_ref <> 0 THEN
      CALL norrolio_text_line(v_head, 'RSL', CONCAT('REF. RECEIPT ', v_ref), CONCAT('TRANS ', IFNULL(v_ref_trans, '')));
      IF v_ref_date IS NOT NULL THEN
        CALL norrolio_text_line(v_head, 'RSL', 'REF. DATE', DATE_FORMAT(v_ref_date, '%Y-%m-%d %H:%i:%s'));
      END IF;
    END IF;
    IF v_typepayment = 'CANCELED-TRANS' THEN
      CALL norrolio_text_line(v_head, 'RSL', v_sep, NULL);
      CALL norrolio_text_line(v_head, 'BMC', '*** TRANSACTION ANNULÉE ***', NULL);
      CALL norrolio_text_line(v_head, 'RSC', 'VOID', NULL);
    END IF;
    CALL norrolio_text_line(v_head, 'RSL', v_sep, NULL);

    -- Bill lines: "qty name amount", combo components indented below their line.
    SET v_done = 0;
    OPEN cur_lines;
    lines_loop: LOOP
      FETCH cur_lines INTO v_qty, v_cost, v_name, v_combo, v_combo_json;
      IF v_done = 1 THEN
        LEAVE lines_loop;
      END IF;
      CALL norrolio_text_qty(v_qty, v_qty_text);
      CALL norrolio_text_amount(v_body, 'RSL', CONCAT(v_qty_text, ' ', IFNULL(v_name, '')), ROUND(v_qty * v_cost, 2));
      SET v_lines_sum = v_lines_sum + ROUND(v_qty * v_cost, 2);
      IF IFNULL(v_combo, 0) <> 0 AND JSON_VALID(v_combo_json) AND JSON_TYPE(v_combo_json) = 'ARRAY' THEN
        SET v_n = JSON_LENGTH(v_combo_json);
        SET v_i = 0;
        WHILE v_i < v_n DO
          SET v_text = JSON_UNQUOTE(JSON_EXTRACT(v_combo_json, CONCAT('$[', v_i, '].combo_product_qty')));
          CALL norrolio_to_amount(v_text, v_c_qty);
          SET v_c_name = IFNULL(JSON_UNQUOTE(JSON_EXTRACT(v_combo_json, CONCAT('$[', v_i, '].combo_product_name'))), '');
          SET v_text = JSON_UNQUOTE(JSON_EXTRACT(v_combo_json, CONCAT('$[', v_i, '].combo_product_price')));
          CALL norrolio_to_amount(v_text, v_c_price);
          -- On a credit note the components count against the customer like their line.
          IF v_qty < 0 THEN
            SET v_c_price = -v_c_price;
          END IF;
          CALL norrolio_text_qty(v_c_qty, v_qty_text);
          IF v_c_price <> 0 THEN
            CALL norrolio_text_amount(v_body, 'RSL', CONCAT('   ', v_qty_text, ' ', v_c_name), v_c_price);
            SET v_lines_sum = v_lines_sum + v_c_price;
          ELSE
            CALL norrolio_text_line(v_body, 'RSL', CONCAT('   ', v_qty_text, ' ', v_c_name), NULL);
          END IF;
          SET v_i = v_i + 1;
        END WHILE;
      END IF;
    END LOOP;
    CLOSE cur_lines;

    -- Discounts of the bill.
    SET v_done = 0;
    OPEN cur_discounts;
    discounts_loop: LOOP
      FETCH cur_discounts INTO v_qty, v_d_pct, v_d_amount, v_name;
      IF v_done = 1 THEN
        LEAVE discounts_loop;
      END IF;
      CALL norrolio_text_qty(ABS(v_d_pct), v_pct_text);
      CALL norrolio_text_qty(v_qty, v_qty_text);
      CALL norrolio_text_amount(v_body, 'RSL',
                                CONCAT('   DISCOUNT ', v_pct_text, '% x', v_qty_text, ' ', IFNULL(v_name, '')),
                                v_d_amount);
      SET v_lines_sum = v_lines_sum + v_d_amount;
    END LOOP;
    CLOSE cur_discounts;
    SET v_done = 0;

    -- Whatever the lines do not explain (a discount of the refunded lines of a credit note) is shown as such.
    SET v_diff = IFNULL(v_subtotal, 0) - v_lines_sum;
    IF v_diff <> 0 AND v_body <> '' THEN
      CALL norrolio_text_amount(v_body, 'RSL', '   DISCOUNT', v_diff);
    END IF;
    IF v_body <> '' THEN
      CALL norrolio_text_line(v_body, 'RSL', v_sep, NULL);
    END IF;

    -- Totals.
    CALL norrolio_text_amount(v_totals, 'RSL', 'SUBTOTAL', v_subtotal);
    CALL norrolio_text_amount(v_totals, 'RSL', 'TPS', v_tps);
    CALL norrolio_text_amount(v_totals, 'RSL', 'TVQ', v_tvq);
    CALL norrolio_text_amount(v_totals, 'BML', 'TOTAL', v_total);
    CALL norrolio_text_line(v_totals, 'RSL', v_sep, NULL);

    -- Tenders (each one that is not zero), then tip, cash back, rounding, change.
    IF v_cash <> 0 THEN CALL norrolio_text_amount(v_tenders, 'RSL', 'CASH', v_cash); END IF;
    IF v_debit <> 0 THEN CALL norrolio_text_amount(v_tenders, 'RSL', 'DEBIT', v_debit); END IF;
    IF v_credit <> 0 THEN CALL norrolio_text_amount(v_tenders, 'RSL', 'CREDIT', v_credit); END IF;
    IF v_cheque <> 0 THEN CALL norrolio_text_amount(v_tenders, 'RSL', 'CHEQUE', v_cheque); END IF;
    IF v_gift <> 0 THEN CALL norrolio_text_amount(v_tenders, 'RSL', 'GIFT', v_gift); END IF;
    IF v_ecom <> 0 THEN
      CALL norrolio_text_amount(v_tenders, 'RSL',
                                IF(IFNULL(v_typepayment, '') IN ('', 'CASH', 'DEBIT', 'CREDIT', 'CHEQUE', 'GIFT', 'OTHER', 'NONE', 'ECOM'),
                                   'E-COMMERCE', CONCAT('E-COMMERCE ', v_typepayment)),
                                v_ecom);
    END IF;
    IF v_extra <> 0 THEN CALL norrolio_text_amount(v_tenders, 'RSL', 'EXTRA DEBIT', v_extra); END IF;
    IF v_tip <> 0 THEN CALL norrolio_text_amount(v_tenders, 'RSL', 'TIP', v_tip); END IF;
    IF v_cashback <> 0 THEN CALL norrolio_text_amount(v_tenders, 'RSL', 'CASH BACK', v_cashback); END IF;
    IF v_adjust <> 0 THEN CALL norrolio_text_amount(v_tenders, 'RSL', 'ROUNDING', v_adjust); END IF;
    IF v_change <> 0 THEN
      CALL norrolio_text_amount(v_tenders, 'RSL', 'PAID', v_paid);
      CALL norrolio_text_amount(v_tenders, 'RSL', 'CHANGE', v_change);
    END IF;
    CALL norrolio_text_line(v_tenders, 'RSL', '', NULL);
    CALL norrolio_text_line(v_tenders, 'RSC', 'MERCI! / THANK YOU!', NULL);
    -- No line break after the last line.
    SET v_tenders = LEFT(v_tenders, CHAR_LENGTH(v_tenders) - 2);

    UPDATE pos_purchases
       SET line1 = v_head, line2 = v_body, line3 = v_totals, line4 = v_tenders
     WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase;
  END IF;
END$$

-- Refund tender of a credit note: the (negative) amount goes to the tender the original bill was paid with.
DROP PROCEDURE IF EXISTS norrolio_refund_tender$$
CREATE PROCEDURE norrolio_refund_tender(IN p_idcashier INT, IN p_idpurchase INT)
BEGIN
  DECLARE v_type VARCHAR(30);
  DECLARE v_total DECIMAL(14,2);
  DECLARE v_cash, v_debit, v_credit, v_cheque, v_gift, v_ecom DECIMAL(14,2);
  DECLARE v_ref INT;
  SELECT typepayment, total, IFNULL(idpurchase_ref, 0) INTO v_type, v_total, v_ref
    FROM pos_purchases WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase;
  SELECT totalcash, totaldebit, totalcredit, totalcheque, totalgift, totalecom
    INTO v_cash, v_debit, v_credit, v_cheque, v_gift, v_ecom
    FROM pos_purchases WHERE idcashier = p_idcashier AND idpurchase = v_ref;
  -- A bill paid with several tenders is refunded on the one it was mostly paid with.
  IF v_type NOT IN ('CASH', 'DEBIT', 'CREDIT', 'CHEQUE', 'GIFT') THEN
    SET v_type = CASE GREATEST(IFNULL(v_cash, 0), IFNULL(v_debit, 0), IFNULL(v_credit, 0), IFNULL(v_cheque, 0),
                               IFNULL(v_gift, 0), IFNULL(v_ecom, 0))
                   WHEN 0 THEN ''
                   WHEN IFNULL(v_cash, 0) THEN 'CASH'
                   WHEN IFNULL(v_debit, 0) THEN 'DEBIT'
                   WHEN IFNULL(v_credit, 0) THEN 'CREDIT'
                   WHEN IFNULL(v_cheque, 0) THEN 'CHEQUE'
                   WHEN IFNULL(v_gift, 0) THEN 'GIFT'
                   ELSE 'ECOM' END;
  END IF;
  UPDATE pos_purchases
     SET totalamountpay = v_total,
         totalcash   = IF(v_type = 'CASH', v_total, 0),
         totaldebit  = IF(v_type = 'DEBIT', v_total, 0),
         totalcredit = IF(v_type = 'CREDIT', v_total, 0),
         totalcheque = IF(v_type = 'CHEQUE', v_total, 0),
         totalgift   = IF(v_type = 'GIFT', v_total, 0),
         totalecom   = IF(v_type = 'ECOM', v_total, 0)
   WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase;
END$$

-- ==============================================================================================================
-- Sales
-- ==============================================================================================================

-- Records the sale in the cashier's temporary tables (pos_temp without its DUMMY line, pos_purchases_discount_temp,
-- pos_purchases_combos_temp) as a new bill: pos_purchases with its receipt text, pos_purchases_det, and
-- pos_purchases_discount. P_REF_MOD_PURCHASEID <> 0 is a payment-type change of that older bill: the new bill is its
-- corrected version (same transaction number, next version) and the older bill is marked 'CANCELED'.
DROP PROCEDURE IF EXISTS NORRELIX_CREATE_ORDER$$
CREATE PROCEDURE NORRELIX_CREATE_ORDER(
  IN P_TYPE_PAYMENT TEXT, IN P_TOTAL_PAGADO TEXT, IN P_VUELTO TEXT,
  IN P_TOTAL_TIP TEXT, IN P_TOTAL_CASH TEXT, IN P_TOTAL_DEBIT TEXT,
  IN P_TOTAL_CREDIT TEXT, IN P_TOTAL_CHEQUE TEXT, IN P_TOTAL_GIFTCARD TEXT,
  IN P_ID_CASHIER TEXT, IN P_SUB_TOTAL TEXT, IN P_TOTAL_TPS TEXT,
  IN P_TOTAL_TVQ TEXT, IN P_TOTAL TEXT, IN P_TOTAL_DISCOUNT TEXT,
  IN P_DISCOUNT_PERC TEXT, IN P_EXTRA_DEBIT TEXT, IN P_CASHIER_BATCH TEXT,
  IN P_USER_ID TEXT, IN P_TOTAL_CASH_BACK TEXT, IN P_WEB_ORDER_ID TEXT,
  IN P_TOTAL_ECOM TEXT, IN P_TOTAL_ROUNDED TEXT,
  IN P_TRAINING_MODE TEXT, IN P_REF_MOD_PURCHASEID TEXT,
  IN P_FORMIMPR TEXT, IN P_MOD_IMPR TEXT, IN P_STATUS TEXT,
  IN P_UTC TEXT, IN P_UTC_WEBSRM TEXT, IN P_END_CYCLE TEXT,
  IN P_NORRELIX_PAYMENT_INFO LONGTEXT, IN P_NORRELIX_PAYMENT_INFO_ID TEXT)
BEGIN
  DECLARE v_idcashier, v_batch, v_ref, v_id, v_idtrans, v_version INT;
  DECLARE v_prefix VARCHAR(10);
  DECLARE v_paid, v_change, v_tip, v_cash, v_debit, v_credit, v_cheque, v_gift, v_subtotal, v_tps, v_tvq, v_total,
          v_discount, v_perc, v_extra, v_cashback, v_ecom, v_rounded, v_items DECIMAL(14,2);
  DECLARE v_dattrans VARCHAR(14);
  DECLARE EXIT HANDLER FOR SQLEXCEPTION
  BEGIN
    ROLLBACK;
    RESIGNAL;
  END;

  CALL norrolio_to_int(P_ID_CASHIER, v_idcashier);
  CALL norrolio_to_int(P_CASHIER_BATCH, v_batch);
  CALL norrolio_to_int(P_REF_MOD_PURCHASEID, v_ref);
  CALL norrolio_to_amount(P_TOTAL_PAGADO, v_paid);
  CALL norrolio_to_amount(P_VUELTO, v_change);
  CALL norrolio_to_amount(P_TOTAL_TIP, v_tip);
  CALL norrolio_to_amount(P_TOTAL_CASH, v_cash);
  CALL norrolio_to_amount(P_TOTAL_DEBIT, v_debit);
  CALL norrolio_to_amount(P_TOTAL_CREDIT, v_credit);
  CALL norrolio_to_amount(P_TOTAL_CHEQUE, v_cheque);
  CALL norrolio_to_amount(P_TOTAL_GIFTCARD, v_gift);
  CALL norrolio_to_amount(P_SUB_TOTAL, v_subtotal);
  CALL norrolio_to_amount(P_TOTAL_TPS, v_tps);
  CALL norrolio_to_amount(P_TOTAL_TVQ, v_tvq);
  CALL norrolio_to_amount(P_TOTAL, v_total);
  CALL norrolio_to_amount(P_TOTAL_DISCOUNT, v_discount);
  CALL norrolio_to_amount(P_DISCOUNT_PERC, v_perc);
  CALL norrolio_to_amount(P_EXTRA_DEBIT, v_extra);
  CALL norrolio_to_amount(P_TOTAL_CASH_BACK, v_cashback);
  CALL norrolio_to_amount(P_TOTAL_ECOM, v_ecom);
  CALL norrolio_to_amount(P_TOTAL_ROUNDED, v_rounded);
  CALL norrolio_websrm_dattrans(P_UTC, P_UTC_WEBSRM, v_dattrans);

  START TRANSACTION;

  SET v_id = IFNULL((SELECT MAX(idpurchase) FROM pos_purchases WHERE idcashier = v_idcashier), 0) + 1;
  SET v_items = IFNULL((SELECT SUM(QUANTITY) FROM pos_temp WHERE idcashier = v_idcashier AND IFNULL(IDPRODUCT, 0) <> 0), 0);

  IF v_ref <> 0 AND EXISTS (SELECT 1 FROM pos_purchases WHERE idcashier = v_idcashier AND idpurchase = v_ref) THEN
    -- Corrected bill: the transaction number of the bill it replaces, next version.
    SELECT idtrans_prefix, idtrans INTO v_prefix, v_idtrans
      FROM pos_purchases WHERE idcashier = v_idcashier AND idpurchase = v_ref;
    SET v_version = IFNULL((SELECT MAX(idtrans_version) FROM pos_purchases
                             WHERE idcashier = v_idcashier AND idtrans_prefix = v_prefix AND idtrans = v_idtrans), 0) + 1;
    UPDATE pos_purchases SET status = 'CANCELED' WHERE idcashier = v_idcashier AND idpurchase = v_ref;
  ELSE
    CALL norrolio_trans_prefix(v_idcashier, v_prefix);
    CALL norrolio_next_trans(v_idcashier, v_batch, v_id, v_prefix, v_idtrans);
    SET v_version = 0;
  END IF;

  INSERT INTO pos_purchases
    (idcashier, idpurchase, id_batch, fecha, items, subtotal, taxtps, taxtvq, total, totalamountpay, vuelto, amountpaytip,
     adjustment, totalcash, totaldebit, totalcredit, totalcheque, totalgift, totalecom, cashback, totaldiscount,
     discountperc, extradebit, userid, web_order_id, typepayment, status, modImpr, formImpr, training_mode,
     idtrans, idtrans_prefix, idtrans_version, utc, utc_websrm, end_cycle, printed, idpurchase_ref,
     SentToRevenueQuebec, NORRELIX_WEBSRM_DATTRANS, NORRELIX_DATE_CREATION, NORRELIX_PAYMENT_INFO, NORRELIX_PAYMENT_INFO_ID)
  VALUES
    (v_idcashier, v_id, v_batch, NOW(), v_items, v_subtotal, v_tps, v_tvq, v_total, v_paid, v_change, v_tip,
     v_rounded, v_cash, v_debit, v_credit, v_cheque, v_gift, v_ecom, v_cashback, v_discount,
     LEAST(GREATEST(v_perc, -9999.99), 9999.99), v_extra,
     LEFT(IFNULL(P_USER_ID, ''), 64), LEFT(IFNULL(P_WEB_ORDER_ID, ''), 100), LEFT(IFNULL(P_TYPE_PAYMENT, ''), 30),
     LEFT(IFNULL(P_STATUS, ''), 20), LEFT(IFNULL(NULLIF(P_MOD_IMPR, ''), 'FAC'), 3), LEFT(IFNULL(NULLIF(P_FORMIMPR, ''), 'PAP'), 3),
     LEFT(IFNULL(NULLIF(P_TRAINING_MODE, ''), 'No'), 3),
     v_idtrans, v_prefix, v_version, LEFT(IFNULL(P_UTC, ''), 12), LEFT(IFNULL(P_UTC_WEBSRM, ''), 12),
     LEFT(IFNULL(NULLIF(P_END_CYCLE, ''), 'No'), 3), 'No', IF(v_ref <> 0, v_ref, NULL),
     'No', v_dattrans, NOW(), P_NORRELIX_PAYMENT_INFO, NULLIF(LEFT(IFNULL(P_NORRELIX_PAYMENT_INFO_ID, ''), 64), ''));

  INSERT INTO pos_purchases_det
    (idcashier, idpurchase, orden, idproduct, quantity, cost, product_name, productname, revenue_tax_Reference,
     combo, combo_details, discount_details)
  SELECT t.idcashier, v_id,
         ROW_NUMBER() OVER (ORDER BY t.orden) - 1,
         t.IDPRODUCT, IFNULL(t.QUANTITY, 0), IFNULL(t.PRICE, 0),
         IFNULL(t.PRODUCTNAME, ''), IFNULL(t.PRODUCTNAME, ''), IFNULL(t.revenue_tax_reference, ''),
         IFNULL(t.combo, 0),
         IF(IFNULL(t.combo, 0) = 0, '[]',
            IFNULL((SELECT JSON_ARRAYAGG(JSON_OBJECT(
                             'combo_id', c.combo_id,
                             'idproduct', c.idproduct,
                             'combo_idproduct', c.combo_idproduct,
                             'combo_product_qty', c.combo_product_qty,
                             'combo_product_name', IFNULL(c.combo_product_name, ''),
                             'combo_product_tax_ref', IFNULL(c.combo_product_tax_ref, ''),
                             'combo_product_price', c.combo_product_price))
                      FROM pos_purchases_combos_temp c
                     WHERE c.idcashier = t.idcashier AND c.combo_id = t.combo), '[]')),
         IFNULL((SELECT JSON_ARRAYAGG(JSON_OBJECT(
                          'idproduct', d.IDPRODUCT,
                          'quantity', d.QUANTITY,
                          'porcentaje', d.PORCENTAJE,
                          'price', d.PRICE))
                   FROM pos_purchases_discount_temp d
                  WHERE d.IDCASHIER = t.idcashier AND d.IDPRODUCT = t.IDPRODUCT), '[]')
    FROM pos_temp t
   WHERE t.idcashier = v_idcashier AND IFNULL(t.IDPRODUCT, 0) <> 0;

  INSERT INTO pos_purchases_discount (idcashier, idpurchase, IDPRODUCT, QUANTITY, PORCENTAJE, price)
  SELECT d.IDCASHIER, v_id, d.IDPRODUCT, d.QUANTITY, d.PORCENTAJE, d.PRICE
    FROM pos_purchases_discount_temp d
   WHERE d.IDCASHIER = v_idcashier;

  CALL norrolio_write_receipt(v_idcashier, v_id);

  COMMIT;
END$$

-- Partial refund of bill P_IDPURCHASE: a credit note (status 'PARTIAL-REFUND', modImpr 'FAC', referring to the bill)
-- holding the refunded lines now in pos_temp, with the totals given, all negative. The refunded amount is taken off
-- the tender the bill was paid with.
DROP PROCEDURE IF EXISTS NORRELIX_PARTIAL_REFUND$$
CREATE PROCEDURE NORRELIX_PARTIAL_REFUND(
  IN P_IDCASHIER TEXT, IN P_IDPURCHASE TEXT, IN P_TOTAL_TPS TEXT,
  IN P_TOTAL_TVQ TEXT, IN P_SUB_TOTAL TEXT, IN P_TOTAL TEXT,
  IN P_FORMIMPR TEXT, IN P_UTC TEXT, IN P_UTC_WEBSRM TEXT)
BEGIN
  DECLARE v_idcashier, v_ref, v_id, v_batch, v_idtrans INT;
  DECLARE v_prefix VARCHAR(10);
  DECLARE v_tps, v_tvq, v_subtotal, v_total, v_items DECIMAL(14,2);
  DECLARE v_dattrans VARCHAR(14);
  DECLARE EXIT HANDLER FOR SQLEXCEPTION
  BEGIN
    ROLLBACK;
    RESIGNAL;
  END;

  CALL norrolio_to_int(P_IDCASHIER, v_idcashier);
  CALL norrolio_to_int(P_IDPURCHASE, v_ref);
  CALL norrolio_to_amount(P_TOTAL_TPS, v_tps);
  CALL norrolio_to_amount(P_TOTAL_TVQ, v_tvq);
  CALL norrolio_to_amount(P_SUB_TOTAL, v_subtotal);
  CALL norrolio_to_amount(P_TOTAL, v_total);
  CALL norrolio_websrm_dattrans(P_UTC, P_UTC_WEBSRM, v_dattrans);

  START TRANSACTION;

  SET v_id = IFNULL((SELECT MAX(idpurchase) FROM pos_purchases WHERE idcashier = v_idcashier), 0) + 1;
  CALL norrolio_current_batch(v_idcashier,
                              (SELECT id_batch FROM pos_purchases WHERE idcashier = v_idcashier AND idpurchase = v_ref),
                              v_batch);
  SET v_items = IFNULL((SELECT SUM(QUANTITY) FROM pos_temp WHERE idcashier = v_idcashier AND IFNULL(IDPRODUCT, 0) <> 0), 0);
  CALL norrolio_trans_prefix(v_idcashier, v_prefix);
  CALL norrolio_next_trans(v_idcashier, v_batch, v_id, v_prefix, v_idtrans);

  INSERT INTO pos_purchases
    (idcashier, idpurchase, id_batch, fecha, items, subtotal, taxtps, taxtvq, total, totalamountpay,
     userid, web_order_id, typepayment, status, modImpr, formImpr, training_mode,
     idtrans, idtrans_prefix, idtrans_version, utc, utc_websrm, end_cycle, printed, idpurchase_ref,
     SentToRevenueQuebec, NORRELIX_WEBSRM_DATTRANS, NORRELIX_DATE_CREATION)
  SELECT v_idcashier, v_id, v_batch, NOW(), -v_items, -v_subtotal, -v_tps, -v_tvq, -v_total, -v_total,
         IFNULL((SELECT userid FROM pos_purchases WHERE idcashier = v_idcashier AND idpurchase = v_ref), ''),
         IFNULL((SELECT web_order_id FROM pos_purchases WHERE idcashier = v_idcashier AND idpurchase = v_ref), ''),
         IFNULL((SELECT typepayment FROM pos_purchases WHERE idcashier = v_idcashier AND idpurchase = v_ref), ''),
         'PARTIAL-REFUND', 'FAC', LEFT(IFNULL(NULLIF(P_FORMIMPR, ''), 'PAP'), 3),
         IFNULL((SELECT training_mode FROM pos_purchases WHERE idcashier = v_idcashier AND idpurchase = v_ref), 'No'),
         v_idtrans, v_prefix, 0, LEFT(IFNULL(P_UTC, ''), 12), LEFT(IFNULL(P_UTC_WEBSRM, ''), 12), 'No', 'No', v_ref,
         'No', v_dattrans, NOW();

  INSERT INTO pos_purchases_det
    (idcashier, idpurchase, orden, idproduct, quantity, cost, product_name, productname, revenue_tax_Reference,
     combo, combo_details, discount_details)
  SELECT t.idcashier, v_id,
         ROW_NUMBER() OVER (ORDER BY t.orden) - 1,
         t.IDPRODUCT, -IFNULL(t.QUANTITY, 0), IFNULL(t.PRICE, 0),
         IFNULL(t.PRODUCTNAME, ''), IFNULL(t.PRODUCTNAME, ''), IFNULL(t.revenue_tax_reference, ''),
         IFNULL(t.combo, 0),
         IF(IFNULL(t.combo, 0) = 0, '[]',
            COALESCE((SELECT MIN(o.combo_details) FROM pos_purchases_det o
                       WHERE o.idcashier = t.idcashier AND o.idpurchase = v_ref AND o.combo = t.combo),
                     (SELECT JSON_ARRAYAGG(JSON_OBJECT(
                               'combo_id', c.combo_id,
                               'idproduct', c.idproduct,
                               'combo_idproduct', c.combo_idproduct,
                               'combo_product_qty', c.combo_product_qty,
                               'combo_product_name', IFNULL(c.combo_product_name, ''),
                               'combo_product_tax_ref', IFNULL(c.combo_product_tax_ref, ''),
                               'combo_product_price', c.combo_product_price))
                        FROM pos_purchases_combos_temp c
                       WHERE c.idcashier = t.idcashier AND c.combo_id = t.combo),
                     '[]')),
         IFNULL((SELECT MIN(o.discount_details) FROM pos_purchases_det o
                  WHERE o.idcashier = t.idcashier AND o.idpurchase = v_ref AND o.idproduct = t.IDPRODUCT), '[]')
    FROM pos_temp t
   WHERE t.idcashier = v_idcashier AND IFNULL(t.IDPRODUCT, 0) <> 0;

  CALL norrolio_refund_tender(v_idcashier, v_id);
  CALL norrolio_write_receipt(v_idcashier, v_id);

  COMMIT;
END$$

-- Merchant copy ('DUP') or reproduction ('RPR') of a bill: a new bill repeating the bill, its lines and discounts,
-- with its own transaction number, referring to the bill.
DROP PROCEDURE IF EXISTS NORRELIX_DUPLICATE_REPRODUCTION$$
CREATE PROCEDURE NORRELIX_DUPLICATE_REPRODUCTION(IN p_idcashier INT, IN p_idpurchase INT, IN p_mode TEXT,
                                                 IN p_utc TEXT, IN p_utc_websrm TEXT)
BEGIN
  DECLARE v_id, v_batch, v_idtrans INT;
  DECLARE v_prefix VARCHAR(10);
  DECLARE v_dattrans VARCHAR(14);
  DECLARE EXIT HANDLER FOR SQLEXCEPTION
  BEGIN
    ROLLBACK;
    RESIGNAL;
  END;

  IF EXISTS (SELECT 1 FROM pos_purchases WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase) THEN
    CALL norrolio_websrm_dattrans(p_utc, p_utc_websrm, v_dattrans);
    START TRANSACTION;

    SET v_id = IFNULL((SELECT MAX(idpurchase) FROM pos_purchases WHERE idcashier = p_idcashier), 0) + 1;
    CALL norrolio_current_batch(p_idcashier,
                                (SELECT id_batch FROM pos_purchases WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase),
                                v_batch);
    CALL norrolio_trans_prefix(p_idcashier, v_prefix);
    CALL norrolio_next_trans(p_idcashier, v_batch, v_id, v_prefix, v_idtrans);

    INSERT INTO pos_purchases
      (idcashier, idpurchase, id_batch, fecha, items, subtotal, taxtps, taxtvq, total, totalamountpay, vuelto, amountpaytip,
       adjustment, totalcash, totaldebit, totalcredit, totalcheque, totalgift, totalecom, cashback, totaldiscount,
       discountperc, extradebit, userid, web_order_id, typepayment, status, modImpr, formImpr, training_mode,
       idtrans, idtrans_prefix, idtrans_version, utc, utc_websrm, end_cycle, printed, idpurchase_ref,
       SentToRevenueQuebec, NORRELIX_WEBSRM_DATTRANS, NORRELIX_DATE_CREATION)
    SELECT idcashier, v_id, v_batch, NOW(), items, subtotal, taxtps, taxtvq, total, totalamountpay, vuelto, amountpaytip,
           adjustment, totalcash, totaldebit, totalcredit, totalcheque, totalgift, totalecom, cashback, totaldiscount,
           discountperc, extradebit, userid, web_order_id, typepayment, IF(status = 'CANCELED', '', status),
           LEFT(IFNULL(NULLIF(p_mode, ''), 'DUP'), 3), formImpr, training_mode,
           v_idtrans, v_prefix, 0, LEFT(IFNULL(p_utc, ''), 12), LEFT(IFNULL(p_utc_websrm, ''), 12), end_cycle, 'No', idpurchase,
           'No', v_dattrans, NOW()
      FROM pos_purchases
     WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase;

    INSERT INTO pos_purchases_det
      (idcashier, idpurchase, orden, idproduct, quantity, cost, product_name, productname, revenue_tax_Reference,
       combo, combo_details, discount_details)
    SELECT idcashier, v_id, orden, idproduct, quantity, cost, product_name, productname, revenue_tax_Reference,
           combo, combo_details, discount_details
      FROM pos_purchases_det
     WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase;

    INSERT INTO pos_purchases_discount (idcashier, idpurchase, IDPRODUCT, QUANTITY, PORCENTAJE, price)
    SELECT idcashier, v_id, IDPRODUCT, QUANTITY, PORCENTAJE, price
      FROM pos_purchases_discount
     WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase
     ORDER BY id;

    CALL norrolio_write_receipt(p_idcashier, v_id);
    COMMIT;
  END IF;
END$$

-- Full refund of a bill: a credit note (modImpr 'ANN', formImpr as given, referring to the bill) with the bill's
-- amounts, lines and discounts negated (the amount paid back is what the bill kept: paid - change; no change); the
-- bill becomes 'CANCELED'. A bill already cancelled is left as it is and the call fails with a message saying so.
DROP PROCEDURE IF EXISTS NORRELIX_ANULL_PURCHASE$$
CREATE PROCEDURE NORRELIX_ANULL_PURCHASE(IN p_idcashier INT, IN p_idpurchase INT, IN p_formimpr TEXT,
                                         IN p_utc TEXT, IN p_utc_websrm TEXT)
BEGIN
  DECLARE v_id, v_batch, v_idtrans INT;
  DECLARE v_prefix VARCHAR(10);
  DECLARE v_dattrans VARCHAR(14);
  DECLARE EXIT HANDLER FOR SQLEXCEPTION
  BEGIN
    ROLLBACK;
    RESIGNAL;
  END;

  IF EXISTS (SELECT 1 FROM pos_purchases
              WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase AND status <> 'CANCELED') THEN
    CALL norrolio_websrm_dattrans(p_utc, p_utc_websrm, v_dattrans);
    START TRANSACTION;

    SET v_id = IFNULL((SELECT MAX(idpurchase) FROM pos_purchases WHERE idcashier = p_idcashier), 0) + 1;
    CALL norrolio_current_batch(p_idcashier,
                                (SELECT id_batch FROM pos_purchases WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase),
                                v_batch);
    CALL norrolio_trans_prefix(p_idcashier, v_prefix);
    CALL norrolio_next_trans(p_idcashier, v_batch, v_id, v_prefix, v_idtrans);

    INSERT INTO pos_purchases
      (idcashier, idpurchase, id_batch, fecha, items, subtotal, taxtps, taxtvq, total, totalamountpay, vuelto, amountpaytip,
       adjustment, totalcash, totaldebit, totalcredit, totalcheque, totalgift, totalecom, cashback, totaldiscount,
       discountperc, extradebit, userid, web_order_id, typepayment, status, modImpr, formImpr, training_mode,
       idtrans, idtrans_prefix, idtrans_version, utc, utc_websrm, end_cycle, printed, idpurchase_ref,
       SentToRevenueQuebec, NORRELIX_WEBSRM_DATTRANS, NORRELIX_DATE_CREATION)
    SELECT idcashier, v_id, v_batch, NOW(), -items, -subtotal, -taxtps, -taxtvq, -total, -(totalamountpay - vuelto), 0, -amountpaytip,
           -adjustment, -totalcash, -totaldebit, -totalcredit, -totalcheque, -totalgift, -totalecom, -cashback, -totaldiscount,
           discountperc, -extradebit, userid, web_order_id, typepayment, '', 'ANN',
           LEFT(IFNULL(NULLIF(p_formimpr, ''), 'PAP'), 3), training_mode,
           v_idtrans, v_prefix, 0, LEFT(IFNULL(p_utc, ''), 12), LEFT(IFNULL(p_utc_websrm, ''), 12), 'No', 'No', idpurchase,
           'No', v_dattrans, NOW()
      FROM pos_purchases
     WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase;

    INSERT INTO pos_purchases_det
      (idcashier, idpurchase, orden, idproduct, quantity, cost, product_name, productname, revenue_tax_Reference,
       combo, combo_details, discount_details)
    SELECT idcashier, v_id, orden, idproduct, -quantity, cost, product_name, productname, revenue_tax_Reference,
           combo, combo_details, discount_details
      FROM pos_purchases_det
     WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase;

    INSERT INTO pos_purchases_discount (idcashier, idpurchase, IDPRODUCT, QUANTITY, PORCENTAJE, price)
    SELECT idcashier, v_id, IDPRODUCT, -QUANTITY, PORCENTAJE, price
      FROM pos_purchases_discount
     WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase
     ORDER BY id;

    UPDATE pos_purchases SET status = 'CANCELED' WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase;

    CALL norrolio_write_receipt(p_idcashier, v_id);
    COMMIT;
  ELSEIF EXISTS (SELECT 1 FROM pos_purchases WHERE idcashier = p_idcashier AND idpurchase = p_idpurchase) THEN
    SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Facture déjà annulée / bill already cancelled';
  END IF;
END$$

-- Annual user report of a till ("rapport de l'utilisateur"): one new pos_user_reports row for the year with the
-- mandatary, the user, the till's tax-authority identity, the last transaction of the year, the sums of the year's
-- sales (see the rule at the top of this file; training bills left out) and the printable text in line1;
-- report_created_at holds the report's date as WEB-SRM writes dates (yyyyMMddHHmmss).
DROP PROCEDURE IF EXISTS NORRELIX_USER_REPORT$$
CREATE PROCEDURE NORRELIX_USER_REPORT(IN P_YEAR TEXT, IN P_IDCASHIER TEXT)
BEGIN
  DECLARE v_year, v_idcashier, v_mandatary_id, v_last INT;
  DECLARE v_register, v_mandatary, v_user LONGTEXT;
  DECLARE v_login_user VARCHAR(64);
  DECLARE v_login_at DATETIME;
  DECLARE v_mandatary_name, v_tps_no, v_tvq_no, v_user_name, v_address, v_address2 VARCHAR(255);
  DECLARE v_idapprl, v_sev, v_version VARCHAR(50);
  DECLARE v_last_trans, v_last_total, v_last_created, v_last_notrans VARCHAR(30);
  DECLARE v_last_form VARCHAR(10);
  DECLARE v_last_dest VARCHAR(30);
  DECLARE v_last_sent VARCHAR(10);
  DECLARE v_prefix VARCHAR(10);
  DECLARE v_idtrans, v_tversion INT;
  DECLARE v_count, v_count_paid, v_subtotal, v_tps, v_tvq, v_total, v_adjust DECIMAL(14,2);
  DECLARE v_text LONGTEXT DEFAULT '';
  DECLARE v_sep VARCHAR(38) DEFAULT REPEAT('-', 38);
  DECLARE v_now DATETIME DEFAULT NOW();

  CALL norrolio_to_int(P_YEAR, v_year);
  CALL norrolio_to_int(P_IDCASHIER, v_idcashier);

  -- The till's tax-authority identity and its mandatary.
  SET v_register = (SELECT attributes FROM norrelix_cash_registers WHERE id = v_idcashier);
  SET v_idapprl = LEFT(IFNULL(JSON_UNQUOTE(JSON_EXTRACT(v_register, '$.idapprl')), ''), 50);
  SET v_sev = LEFT(IFNULL(JSON_UNQUOTE(JSON_EXTRACT(v_register, '$.idsev')), ''), 50);
  SET v_version = LEFT(IFNULL(JSON_UNQUOTE(JSON_EXTRACT(v_register, '$.versi')), ''), 50);
  SET v_mandatary = (SELECT attributes FROM norrelix_mandataries
                      WHERE CAST(id AS CHAR) = JSON_UNQUOTE(JSON_EXTRACT(v_register, '$.mandataries_id')));
  IF v_mandatary IS NULL THEN
    SET v_mandatary = (SELECT attributes FROM norrelix_mandataries ORDER BY id LIMIT 1);
  END IF;
  SET v_mandatary_id = (SELECT id FROM norrelix_mandataries WHERE attributes = v_mandatary LIMIT 1);
  SET v_mandatary_name = LEFT(IFNULL(JSON_UNQUOTE(JSON_EXTRACT(v_mandatary, '$.name')), ''), 255);
  SET v_tps_no = LEFT(IFNULL(JSON_UNQUOTE(JSON_EXTRACT(v_mandatary, '$.tps_number')), ''), 50);
  SET v_tvq_no = LEFT(IFNULL(JSON_UNQUOTE(JSON_EXTRACT(v_mandatary, '$.tvq_number')), ''), 50);

  -- The user: the tax-authority user of whoever logged in last on this till, else the mandatary's first user.
  SELECT users_id, record_date INTO v_login_user, v_login_at
    FROM pos_audit_users
   WHERE cash_registers_id = v_idcashier AND message LIKE 'Utilisateur connect%'
   ORDER BY id DESC LIMIT 1;
  SET v_user = (SELECT n.attributes FROM system_users s
                  JOIN norrelix_users n ON CAST(n.id AS CHAR) = JSON_UNQUOTE(JSON_EXTRACT(s.attributes, '$.users_id'))
                 WHERE CAST(s.id AS CHAR) = v_login_user LIMIT 1);
  IF v_user IS NULL THEN
    SET v_user = (SELECT attributes FROM norrelix_users
                   WHERE JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.mandataries_id')) = CAST(v_mandatary_id AS CHAR)
                   ORDER BY id LIMIT 1);
  END IF;
  SET v_user_name = LEFT(IFNULL(JSON_UNQUOTE(JSON_EXTRACT(v_user, '$.username')), ''), 255);
  SET v_address = LEFT(TRIM(CONCAT_WS(' ', NULLIF(JSON_UNQUOTE(JSON_EXTRACT(v_user, '$.civic_number')), ''),
                                      NULLIF(JSON_UNQUOTE(JSON_EXTRACT(v_user, '$.address')), ''),
                                      IF(IFNULL(JSON_UNQUOTE(JSON_EXTRACT(v_user, '$.apt')), '') = '', NULL,
                                         CONCAT('app. ', JSON_UNQUOTE(JSON_EXTRACT(v_user, '$.apt')))))), 255);
  SET v_address2 = LEFT(TRIM(CONCAT_WS(', ', NULLIF(JSON_UNQUOTE(JSON_EXTRACT(v_user, '$.city')), ''),
                                       NULLIF(JSON_UNQUOTE(JSON_EXTRACT(v_user, '$.province')), ''),
                                       NULLIF(JSON_UNQUOTE(JSON_EXTRACT(v_user, '$.postal')), ''))), 255);

  -- The last transaction of the year.
  SET v_last = (SELECT MAX(idpurchase) FROM pos_purchases
                 WHERE idcashier = v_idcashier AND YEAR(fecha) = v_year AND training_mode <> 'Yes');
  IF v_last IS NOT NULL THEN
    SELECT idtrans_prefix, idtrans, idtrans_version, CAST(total AS CHAR), formImpr, modImpr,
           DATE_FORMAT(fecha, '%Y-%m-%d %H:%i:%s'), SentToRevenueQuebec,
           LEFT(IFNULL(JSON_UNQUOTE(JSON_EXTRACT(NULLIF(response_transaction, ''), '$.PsiNoTrans')), ''), 30)
      INTO v_prefix, v_idtrans, v_tversion, v_last_total, v_last_form, v_last_dest, v_last_created, v_last_sent,
           v_last_notrans
      FROM pos_purchases WHERE idcashier = v_idcashier AND idpurchase = v_last;
    CALL norrolio_trans_number(v_prefix, v_idtrans, v_tversion, v_last_trans);
  END IF;

  -- The year's sums.
  SELECT COUNT(*), IFNULL(SUM(typepayment NOT IN ('NONE', 'CANCELED-TRANS')), 0),
         IFNULL(SUM(subtotal), 0), IFNULL(SUM(taxtps), 0), IFNULL(SUM(taxtvq), 0), IFNULL(SUM(total), 0),
         IFNULL(SUM(adjustment), 0)
    INTO v_count, v_count_paid, v_subtotal, v_tps, v_tvq, v_total, v_adjust
    FROM pos_purchases
   WHERE idcashier = v_idcashier AND YEAR(fecha) = v_year AND training_mode <> 'Yes'
     AND modImpr = 'FAC' AND status <> 'CANCELED';

  -- Printable text.
  CALL norrolio_text_line(v_text, 'BMC', 'RAPPORT DE L''UTILISATEUR', NULL);
  CALL norrolio_text_line(v_text, 'RSC', CONCAT('ANNÉE ', v_year), NULL);
  CALL norrolio_text_line(v_text, 'RSL', v_sep, NULL);
  CALL norrolio_text_wrap(v_text, 'BSL', v_mandatary_name);
  CALL norrolio_text_line(v_text, 'RSL', 'TPS', v_tps_no);
  CALL norrolio_text_line(v_text, 'RSL', 'TVQ', v_tvq_no);
  CALL norrolio_text_line(v_text, 'RSL', v_sep, NULL);
  CALL norrolio_text_wrap(v_text, 'RSL', CONCAT('UTILISATEUR: ', v_user_name));
  CALL norrolio_text_wrap(v_text, 'RSL', v_address);
  CALL norrolio_text_wrap(v_text, 'RSL', v_address2);
  CALL norrolio_text_line(v_text, 'RSL', 'CONNEXION', DATE_FORMAT(IFNULL(v_login_at, v_now), '%Y-%m-%d %H:%i:%s'));
  CALL norrolio_text_line(v_text, 'RSL', v_sep, NULL);
  CALL norrolio_text_line(v_text, 'RSL', 'CAISSE', CAST(v_idcashier AS CHAR));
  CALL norrolio_text_line(v_text, 'RSL', 'IDAPPRL', v_idapprl);
  CALL norrolio_text_line(v_text, 'RSL', 'SEV', v_sev);
  CALL norrolio_text_line(v_text, 'RSL', 'VERSION', v_version);
  CALL norrolio_text_line(v_text, 'RSL', v_sep, NULL);
  CALL norrolio_text_line(v_text, 'BSL', 'DERNIÈRE TRANSACTION', NULL);
  CALL norrolio_text_line(v_text, 'RSL', 'NO', IFNULL(v_last_trans, '-'));
  CALL norrolio_text_line(v_text, 'RSL', 'DATE', IFNULL(v_last_created, '-'));
  CALL norrolio_text_line(v_text, 'RSL', 'TOTAL', IFNULL(v_last_total, '-'));
  CALL norrolio_text_line(v_text, 'RSL', 'IMPRESSION', IFNULL(CONCAT(v_last_dest, ' ', v_last_form), '-'));
  CALL norrolio_text_line(v_text, 'RSL', 'ENVOYÉE WEB-SRM', IFNULL(v_last_sent, '-'));
  IF IFNULL(v_last_notrans, '') <> '' THEN
    CALL norrolio_text_line(v_text, 'RSL', 'PSI', v_last_notrans);
  END IF;
  CALL norrolio_text_line(v_text, 'RSL', v_sep, NULL);
  CALL norrolio_text_line(v_text, 'RSL', 'NB TRANSACTIONS', CAST(CAST(v_count AS SIGNED) AS CHAR));
  CALL norrolio_text_line(v_text, 'RSL', 'NB TRANSACTIONS PAYÉES', CAST(CAST(v_count_paid AS SIGNED) AS CHAR));
  CALL norrolio_text_amount(v_text, 'RSL', 'SUBTOTAL', v_subtotal);
  CALL norrolio_text_amount(v_text, 'RSL', 'TPS', v_tps);
  CALL norrolio_text_amount(v_text, 'RSL', 'TVQ', v_tvq);
  CALL norrolio_text_amount(v_text, 'BSL', 'TOTAL', v_total);
  CALL norrolio_text_amount(v_text, 'RSL', 'AJUSTEMENTS', v_adjust);
  CALL norrolio_text_amount(v_text, 'BSL', 'TOTAL + AJUSTEMENTS', v_total + v_adjust);
  CALL norrolio_text_line(v_text, 'RSL', v_sep, NULL);
  CALL norrolio_text_line(v_text, 'RSL', 'CRÉÉ LE', DATE_FORMAT(v_now, '%Y-%m-%d %H:%i:%s'));
  SET v_text = LEFT(v_text, CHAR_LENGTH(v_text) - 2);

  INSERT INTO pos_user_reports
    (year, idcashier, mandatary, no_tps, no_tvq, user_name, address, address2,
     last_trans_id, last_trans_id_total, last_trans_id_FormImpr, last_trans_id_dest, last_trans_id_created,
     last_trans_id_websrm_processed, last_trans_id_notrans, idapprl, sev, version, user_login_at, report_created_at,
     sum_total_notrans, sum_total_notrans_paid, sum_subtotal, sum_total_tps, sum_total_tvq, sum_total,
     sum_total_adjustment, sum_total_plus_adjustment, line1, training_mode)
  VALUES
    (v_year, v_idcashier, v_mandatary_name, v_tps_no, v_tvq_no, v_user_name, v_address, v_address2,
     v_last_trans, v_last_total, v_last_form, v_last_dest, v_last_created,
     v_last_sent, v_last_notrans, v_idapprl, v_sev, v_version,
     DATE_FORMAT(IFNULL(v_login_at, v_now), '%Y-%m-%d %H:%i:%s'), DATE_FORMAT(v_now, '%Y%m%d%H%i%s'),
     v_count, v_count_paid, v_subtotal, v_tps, v_tvq, v_total, v_adjust, v_total + v_adjust, v_text, 'No');
END$$

-- Saves journal entries of a bill: P_JSON is one entry (a JSON object, as the program sends it) or an array of
-- them, with id, cash_registers_id, bills_id, activity, log, training_mode, created_by, updated_by and the dates
-- created_at, updated_at, trans_date written 'yyyy-MM-dd HH:mm.ss'.
DROP PROCEDURE IF EXISTS NORRELIX_CREATE_ORDER_JOURNAL_SAVE$$
CREATE PROCEDURE NORRELIX_CREATE_ORDER_JOURNAL_SAVE(IN P_JSON LONGTEXT)
BEGIN
  DECLARE v_i, v_n INT DEFAULT 0;
  DECLARE v_entry LONGTEXT;
  DECLARE v_id, v_bill INT;
  DECLARE v_created, v_updated, v_trans DATETIME;
  DECLARE v_text TEXT;

  IF P_JSON IS NOT NULL AND JSON_VALID(P_JSON) THEN
    IF JSON_TYPE(P_JSON) = 'ARRAY' THEN
      SET v_n = JSON_LENGTH(P_JSON);
    ELSEIF JSON_TYPE(P_JSON) = 'OBJECT' THEN
      SET v_n = 1;
    END IF;
    WHILE v_i < v_n DO
      IF JSON_TYPE(P_JSON) = 'ARRAY' THEN
        SET v_entry = JSON_EXTRACT(P_JSON, CONCAT('$[', v_i, ']'));
        -- An array of {id, journal} pairs holds the entry under "journal".
        IF JSON_TYPE(v_entry) = 'OBJECT' AND JSON_CONTAINS_PATH(v_entry, 'one', '$.journal')
           AND JSON_TYPE(JSON_EXTRACT(v_entry, '$.journal')) = 'OBJECT' THEN
          SET v_entry = JSON_EXTRACT(v_entry, '$.journal');
        END IF;
      ELSE
        SET v_entry = P_JSON;
      END IF;
      IF JSON_TYPE(v_entry) = 'OBJECT' AND JSON_LENGTH(v_entry) > 0 THEN
        SET v_text = JSON_UNQUOTE(JSON_EXTRACT(v_entry, '$.id'));
        SET v_id = IF(v_text REGEXP '^-?[0-9]{1,9}$', CAST(v_text AS SIGNED), NULL);
        SET v_text = JSON_UNQUOTE(JSON_EXTRACT(v_entry, '$.bills_id'));
        SET v_bill = IF(v_text REGEXP '^-?[0-9]{1,9}$', CAST(v_text AS SIGNED), NULL);
        -- 'yyyy-MM-dd HH:mm.ss' (seconds after a dot), also accepted with a colon.
        SET v_text = REPLACE(JSON_UNQUOTE(JSON_EXTRACT(v_entry, '$.created_at')), '.', ':');
        CALL norrolio_to_datetime(v_text, '%Y-%m-%d %H:%i:%s', v_created);
        SET v_text = REPLACE(JSON_UNQUOTE(JSON_EXTRACT(v_entry, '$.updated_at')), '.', ':');
        CALL norrolio_to_datetime(v_text, '%Y-%m-%d %H:%i:%s', v_updated);
        SET v_text = REPLACE(JSON_UNQUOTE(JSON_EXTRACT(v_entry, '$.trans_date')), '.', ':');
        CALL norrolio_to_datetime(v_text, '%Y-%m-%d %H:%i:%s', v_trans);
        INSERT INTO norrelix_journal
          (journal_id, cash_registers_id, bills_id, activity, log, training_mode, created_by, updated_by,
           created_at, updated_at, trans_date)
        VALUES
          (v_id,
           LEFT(NULLIF(JSON_UNQUOTE(JSON_EXTRACT(v_entry, '$.cash_registers_id')), 'null'), 64),
           v_bill,
           LEFT(NULLIF(JSON_UNQUOTE(JSON_EXTRACT(v_entry, '$.activity')), 'null'), 255),
           NULLIF(JSON_UNQUOTE(JSON_EXTRACT(v_entry, '$.log')), 'null'),
           LEFT(NULLIF(JSON_UNQUOTE(JSON_EXTRACT(v_entry, '$.training_mode')), 'null'), 3),
           LEFT(NULLIF(JSON_UNQUOTE(JSON_EXTRACT(v_entry, '$.created_by')), 'null'), 255),
           LEFT(NULLIF(JSON_UNQUOTE(JSON_EXTRACT(v_entry, '$.updated_by')), 'null'), 255),
           IFNULL(v_created, NOW()), IFNULL(v_updated, NOW()), IFNULL(v_trans, IFNULL(v_created, NOW())));
      END IF;
      SET v_i = v_i + 1;
    END WHILE;
  END IF;
END$$

-- ==============================================================================================================
-- Held sales, temporary tables
-- ==============================================================================================================

-- Writes pos_hold_on.line1 of the held sale p_name from its pos_hold_on_det rows: each line "qty name amount", its
-- combo components and options indented, then the items, total and tips of the held sale.
DROP PROCEDURE IF EXISTS NORRELIX_CREATE_HOLD_ON_TEXT$$
CREATE PROCEDURE NORRELIX_CREATE_HOLD_ON_TEXT(IN p_name TEXT)
BEGIN
  DECLARE v_done INT DEFAULT 0;
  DECLARE v_text LONGTEXT DEFAULT '';
  DECLARE v_sep VARCHAR(38) DEFAULT REPEAT('-', 38);
  DECLARE v_name VARCHAR(100);
  DECLARE v_items, v_total, v_tips DECIMAL(14,2);
  DECLARE v_ecom VARCHAR(3);
  DECLARE v_created DATETIME;
  DECLARE v_qty DECIMAL(12,2);
  DECLARE v_cost DECIMAL(14,2);
  DECLARE v_pname VARCHAR(255);
  DECLARE v_combo_json LONGTEXT;
  DECLARE v_options TEXT;
  DECLARE v_qty_text VARCHAR(30);
  DECLARE v_i, v_n INT;
  DECLARE v_c_qty DECIMAL(14,2);
  DECLARE v_value TEXT;
  DECLARE cur_det CURSOR FOR
    SELECT d.QUANTITY, d.COST,
           COALESCE(NULLIF(d.PRODUCTNAME, ''),
                    (SELECT JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.name')) FROM norrelix_products p WHERE p.id = d.IDPRODUCT),
                    CONCAT('#', d.IDPRODUCT)),
           d.combo_details, d.option_details
      FROM pos_hold_on_det d
     WHERE d.NAME = v_name
     ORDER BY d.id;
  DECLARE CONTINUE HANDLER FOR NOT FOUND SET v_done = 1;

  SET v_name = LEFT(IFNULL(p_name, ''), 100);
  IF EXISTS (SELECT 1 FROM pos_hold_on WHERE NAME = v_name) THEN
    SELECT ITEMS, TOTAL, TOTAL_TIPS, Ecom, CreationDate INTO v_items, v_total, v_tips, v_ecom, v_created
      FROM pos_hold_on WHERE NAME = v_name ORDER BY id DESC LIMIT 1;

    CALL norrolio_text_line(v_text, 'BMC', UPPER(v_name), NULL);
    CALL norrolio_text_line(v_text, 'RSC', DATE_FORMAT(v_created, '%Y-%m-%d %H:%i'), NULL);
    IF v_ecom = 'Yes' THEN
      CALL norrolio_text_line(v_text, 'RSC', 'E-COMMERCE', NULL);
    END IF;
    CALL norrolio_text_line(v_text, 'RSL', v_sep, NULL);

    SET v_done = 0;
    OPEN cur_det;
    det_loop: LOOP
      FETCH cur_det INTO v_qty, v_cost, v_pname, v_combo_json, v_options;
      IF v_done = 1 THEN
        LEAVE det_loop;
      END IF;
      CALL norrolio_text_qty(v_qty, v_qty_text);
      IF v_cost IS NULL THEN
        CALL norrolio_text_line(v_text, 'RSL', CONCAT(v_qty_text, ' ', v_pname), NULL);
      ELSE
        CALL norrolio_text_amount(v_text, 'RSL', CONCAT(v_qty_text, ' ', v_pname), ROUND(v_qty * v_cost, 2));
      END IF;
      IF JSON_VALID(v_combo_json) AND JSON_TYPE(v_combo_json) = 'ARRAY' THEN
        SET v_n = JSON_LENGTH(v_combo_json);
        SET v_i = 0;
        WHILE v_i < v_n DO
          SET v_value = JSON_UNQUOTE(JSON_EXTRACT(v_combo_json, CONCAT('$[', v_i, '].combo_product_qty')));
          CALL norrolio_to_amount(v_value, v_c_qty);
          CALL norrolio_text_qty(v_c_qty, v_qty_text);
          CALL norrolio_text_line(v_text, 'RSL',
                                  CONCAT('   ', v_qty_text, ' ',
                                         IFNULL(JSON_UNQUOTE(JSON_EXTRACT(v_combo_json, CONCAT('$[', v_i, '].combo_product_name'))), '')),
                                  NULL);
          SET v_i = v_i + 1;
        END WHILE;
      END IF;
      IF TRIM(IFNULL(v_options, '')) <> '' THEN
        CALL norrolio_text_wrap(v_text, 'ISL', CONCAT('   ', TRIM(v_options)));
      END IF;
    END LOOP;
    CLOSE cur_det;

    CALL norrolio_text_line(v_text, 'RSL', v_sep, NULL);
    CALL norrolio_text_qty(v_items, v_qty_text);
    CALL norrolio_text_line(v_text, 'RSL', 'ITEMS', v_qty_text);
    CALL norrolio_text_amount(v_text, 'BML', 'TOTAL', v_total);
    IF IFNULL(v_tips, 0) <> 0 THEN
      CALL norrolio_text_amount(v_text, 'RSL', 'TIP', v_tips);
    END IF;
    SET v_text = LEFT(v_text, CHAR_LENGTH(v_text) - 2);

    UPDATE pos_hold_on SET line1 = v_text, updatedDate = NOW() WHERE NAME = v_name;
  END IF;
END$$

DROP PROCEDURE IF EXISTS NORRELIX_DEL_POS_TEMP$$
CREATE PROCEDURE NORRELIX_DEL_POS_TEMP(IN p_idcashier INT)
BEGIN
  DELETE FROM pos_temp WHERE idcashier = p_idcashier;
END$$

DROP PROCEDURE IF EXISTS NORRELIX_DEL_DISCOUNT_TEMP_TABLE$$
CREATE PROCEDURE NORRELIX_DEL_DISCOUNT_TEMP_TABLE(IN p_idcashier INT)
BEGIN
  DELETE FROM pos_purchases_discount_temp WHERE IDCASHIER = p_idcashier;
END$$

-- ==============================================================================================================
-- Cash drawer
-- ==============================================================================================================

-- Cash taken out of the drawer (amount > 0) or put in (amount < 0) during period p_pid: the row and its printed slip.
DROP PROCEDURE IF EXISTS NORRELIX_CREATE_WITHDRAWAL$$
CREATE PROCEDURE NORRELIX_CREATE_WITHDRAWAL(IN p_user TEXT, IN p_idcashier INT, IN p_amount DOUBLE, IN p_pid INT,
                                            IN p_description TEXT, IN p_subcategory DOUBLE)
BEGIN
  DECLARE v_amount DECIMAL(14,2) DEFAULT ROUND(IFNULL(p_amount, 0), 2);
  DECLARE v_subcat INT DEFAULT IFNULL(ROUND(p_subcategory), 0);
  DECLARE v_subcat_name, v_cat_name, v_user_name TEXT;
  DECLARE v_text LONGTEXT DEFAULT '';
  DECLARE v_sep VARCHAR(38) DEFAULT REPEAT('-', 38);
  DECLARE v_now DATETIME DEFAULT NOW();

  SET v_subcat_name = (SELECT JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.name'))
                         FROM norrelix_withdrawals_subcategories WHERE id = v_subcat);
  SET v_cat_name = (SELECT JSON_UNQUOTE(JSON_EXTRACT(c.attributes, '$.name'))
                      FROM norrelix_withdrawals_subcategories s
                      JOIN norrelix_withdrawals_categories c
                        ON CAST(c.id AS CHAR) = JSON_UNQUOTE(JSON_EXTRACT(s.attributes, '$.withdrawals_categories_id'))
                     WHERE s.id = v_subcat);
  SET v_user_name = (SELECT TRIM(CONCAT(IFNULL(JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.first_name')), ''), ' ',
                                        IFNULL(JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.family_name')), '')))
                       FROM system_users WHERE CAST(id AS CHAR) = p_user);

  CALL norrolio_text_line(v_text, 'BMC', IF(v_amount < 0, 'DÉPÔT / DEPOSIT', 'RETRAIT / WITHDRAWAL'), NULL);
  CALL norrolio_text_line(v_text, 'RSC', DATE_FORMAT(v_now, '%Y-%m-%d %H:%i:%s'), NULL);
  CALL norrolio_text_line(v_text, 'RSL', v_sep, NULL);
  CALL norrolio_text_amount(v_text, 'BML', 'AMOUNT', ABS(v_amount));
  CALL norrolio_text_line(v_text, 'RSL', v_sep, NULL);
  CALL norrolio_text_wrap(v_text, 'RSL',
                          CONCAT('CATEGORY: ', IFNULL(NULLIF(CONCAT_WS(' / ', v_cat_name, v_subcat_name), ''), CONCAT('#', v_subcat))));
  CALL norrolio_text_wrap(v_text, 'RSL', CONCAT('DESCRIPTION: ', IFNULL(p_description, '')));
  CALL norrolio_text_wrap(v_text, 'RSL',
                          CONCAT('USER: ', IF(IFNULL(v_user_name, '') = '', IFNULL(p_user, ''),
                                              CONCAT(v_user_name, ' (', IFNULL(p_user, ''), ')'))));
  CALL norrolio_text_line(v_text, 'RSL', CONCAT('CASHIER ', IFNULL(p_idcashier, 0)), CONCAT('BATCH ', IFNULL(p_pid, 0)));
  CALL norrolio_text_line(v_text, 'RSL', '', NULL);
  CALL norrolio_text_line(v_text, 'RSL', 'SIGNATURE: ___________________________', NULL);
  SET v_text = LEFT(v_text, CHAR_LENGTH(v_text) - 2);

  INSERT INTO pos_withdrawals (idcashier, pid, amount, description, subcategory_id, iduser, created_at, line1)
  VALUES (IFNULL(p_idcashier, 0), IFNULL(p_pid, 0), v_amount, p_description, v_subcat, LEFT(IFNULL(p_user, ''), 64), v_now, v_text);
END$$

-- Opens a period (batch) of the till: a new pos_cashiers_operations row, numbered after the till's last one, unless
-- a period is already open.
DROP PROCEDURE IF EXISTS APP_GET_OpenCashier$$
CREATE PROCEDURE APP_GET_OpenCashier(IN p_usuario TEXT, IN p_idcashier INT, IN p_initialcash DOUBLE, IN p_goal DOUBLE,
                                     IN p_withdrawal DOUBLE, IN p_comments TEXT)
BEGIN
  IF NOT EXISTS (SELECT 1 FROM pos_cashiers_operations WHERE idcashier = p_idcashier AND CLOSEDATE IS NULL) THEN
    INSERT INTO pos_cashiers_operations (idcashier, id, OPENDATE, IDUSER, INITIALCASH, GOAL, WITHDRAWAL, OPENCOMMENTS)
    SELECT p_idcashier, IFNULL(MAX(id), 0) + 1, NOW(), LEFT(IFNULL(p_usuario, ''), 64),
           ROUND(IFNULL(p_initialcash, 0), 2), ROUND(IFNULL(p_goal, 0), 2), ROUND(IFNULL(p_withdrawal, 0), 2), p_comments
      FROM pos_cashiers_operations
     WHERE idcashier = p_idcashier;
  END IF;
END$$

-- Closes the open period p_pid of the till (the open one when p_pid is not open): closing date, user, comment, the
-- totals of the period's sales, and the current drawer count ('P') kept as the closing count ('C').
DROP PROCEDURE IF EXISTS app_get_CloseCashier$$
CREATE PROCEDURE app_get_CloseCashier(IN p_idcashier INT, IN p_pid INT, IN p_user TEXT, IN p_comment TEXT)
BEGIN
  DECLARE v_pid INT;
  SET v_pid = (SELECT id FROM pos_cashiers_operations WHERE idcashier = p_idcashier AND id = p_pid AND CLOSEDATE IS NULL);
  IF v_pid IS NULL THEN
    SET v_pid = (SELECT MAX(id) FROM pos_cashiers_operations WHERE idcashier = p_idcashier AND CLOSEDATE IS NULL);
  END IF;
  IF v_pid IS NOT NULL THEN
    UPDATE pos_cashiers_operations o
      LEFT JOIN (SELECT IFNULL(SUM(total), 0) AS sells,
                        IFNULL(SUM(totalcash + totaldebit + totalcredit + totalcheque + totalgift + totalecom), 0) AS money,
                        IFNULL(SUM(totalcash), 0) AS cash, IFNULL(SUM(totaldebit), 0) AS debit,
                        IFNULL(SUM(totalcredit), 0) AS credit, IFNULL(SUM(taxtps), 0) AS tps,
                        IFNULL(SUM(taxtvq), 0) AS tvq, IFNULL(SUM(subtotal), 0) AS subtotal,
                        IFNULL(SUM(amountpaytip), 0) AS tips
                   FROM pos_purchases
                  WHERE idcashier = p_idcashier AND id_batch = v_pid
                    AND modImpr = 'FAC' AND status <> 'CANCELED' AND training_mode <> 'Yes') s ON 1 = 1
       SET o.CLOSEDATE = NOW(), o.IDUSERCLOSE = LEFT(IFNULL(p_user, ''), 64), o.CLOSINGCOMMENTS = p_comment,
           o.TOTALSELLS = IFNULL(s.sells, 0), o.TOTALMONEY = IFNULL(s.money, 0), o.TOTALCASH = IFNULL(s.cash, 0),
           o.INTERAC = IFNULL(s.debit, 0), o.CREDIT = IFNULL(s.credit, 0), o.TOTALTPS = IFNULL(s.tps, 0),
           o.TOTALTVQ = IFNULL(s.tvq, 0), o.SUBTOTAL = IFNULL(s.subtotal, 0), o.TOTALTIPS = IFNULL(s.tips, 0)
     WHERE o.idcashier = p_idcashier AND o.id = v_pid;

    INSERT INTO pos_calculator (idcashier, id, process, total100, total050, total020, total010, total005, total002,
                                total001, total0025, total0010, total0005, total0001)
    SELECT idcashier, id, 'C', total100, total050, total020, total010, total005, total002,
           total001, total0025, total0010, total0005, total0001
      FROM pos_calculator
     WHERE idcashier = p_idcashier AND id = v_pid AND process = 'P'
    ON DUPLICATE KEY UPDATE total100 = VALUES(total100), total050 = VALUES(total050), total020 = VALUES(total020),
                            total010 = VALUES(total010), total005 = VALUES(total005), total002 = VALUES(total002),
                            total001 = VALUES(total001), total0025 = VALUES(total0025), total0010 = VALUES(total0010),
                            total0005 = VALUES(total0005), total0001 = VALUES(total0001);
  END IF;
END$$

-- Saves one count of the drawer (process p_process) for the till and period, replacing an earlier one.
DROP PROCEDURE IF EXISTS norrolio_save_calculator$$
CREATE PROCEDURE norrolio_save_calculator(IN p_process CHAR(1), IN p_idcashier INT, IN p_pid INT,
  IN p_total100 INT, IN p_total050 INT, IN p_total020 INT, IN p_total010 INT, IN p_total005 INT, IN p_total002 INT,
  IN p_total001 INT, IN p_total0025 INT, IN p_total0010 INT, IN p_total0005 INT, IN p_total0001 INT)
BEGIN
  INSERT INTO pos_calculator (idcashier, id, process, total100, total050, total020, total010, total005, total002,
                              total001, total0025, total0010, total0005, total0001)
  VALUES (p_idcashier, p_pid, p_process, IFNULL(p_total100, 0), IFNULL(p_total050, 0), IFNULL(p_total020, 0),
          IFNULL(p_total010, 0), IFNULL(p_total005, 0), IFNULL(p_total002, 0), IFNULL(p_total001, 0),
          IFNULL(p_total0025, 0), IFNULL(p_total0010, 0), IFNULL(p_total0005, 0), IFNULL(p_total0001, 0))
  ON DUPLICATE KEY UPDATE total100 = VALUES(total100), total050 = VALUES(total050), total020 = VALUES(total020),
                          total010 = VALUES(total010), total005 = VALUES(total005), total002 = VALUES(total002),
                          total001 = VALUES(total001), total0025 = VALUES(total0025), total0010 = VALUES(total0010),
                          total0005 = VALUES(total0005), total0001 = VALUES(total0001);
END$$

-- Opening count of the drawer (process 'O').
DROP PROCEDURE IF EXISTS APP_CALCULATOR_OpenCalculator$$
CREATE PROCEDURE APP_CALCULATOR_OpenCalculator(IN p_idcashier INT, IN p_pid INT,
  IN p_total100 INT, IN p_total050 INT, IN p_total020 INT, IN p_total010 INT, IN p_total005 INT, IN p_total002 INT,
  IN p_total001 INT, IN p_total0025 INT, IN p_total0010 INT, IN p_total0005 INT, IN p_total0001 INT)
BEGIN
  CALL norrolio_save_calculator('O', p_idcashier, p_pid, p_total100, p_total050, p_total020, p_total010, p_total005,
                                p_total002, p_total001, p_total0025, p_total0010, p_total0005, p_total0001);
END$$

-- Current count of the drawer (process 'P').
DROP PROCEDURE IF EXISTS APP_CALCULATOR_UpdateCalculator$$
CREATE PROCEDURE APP_CALCULATOR_UpdateCalculator(IN p_idcashier INT, IN p_pid INT,
  IN p_total100 INT, IN p_total050 INT, IN p_total020 INT, IN p_total010 INT, IN p_total005 INT, IN p_total002 INT,
  IN p_total001 INT, IN p_total0025 INT, IN p_total0010 INT, IN p_total0005 INT, IN p_total0001 INT)
BEGIN
  CALL norrolio_save_calculator('P', p_idcashier, p_pid, p_total100, p_total050, p_total020, p_total010, p_total005,
                                p_total002, p_total001, p_total0025, p_total0010, p_total0005, p_total0001);
END$$

-- Snapshot of the current count ('P') in pos_calculator_cuts, with its total and the difference to the cash the
-- drawer should hold (app_get_TotalCurrentCash: counted - expected, < 0 is a shortage).
DROP PROCEDURE IF EXISTS APP_CALCULATOR_CrearCalculatorCuts$$
CREATE PROCEDURE APP_CALCULATOR_CrearCalculatorCuts(IN p_idcashier INT, IN p_pid INT, IN p_user TEXT)
BEGIN
  DECLARE v_expected DECIMAL(14,2);
  SET v_expected = IFNULL(app_get_TotalCurrentCash(p_idcashier, p_pid), 0);
  INSERT INTO pos_calculator_cuts (idcashier, id, total100, total050, total020, total010, total005, total002, total001,
                                   total0025, total0010, total0005, total0001, UserID, Recorddate, cashdiff, Total)
  SELECT idcashier, id, total100, total050, total020, total010, total005, total002, total001,
         total0025, total0010, total0005, total0001, LEFT(IFNULL(p_user, ''), 64), NOW(),
         c.counted - v_expected, c.counted
    FROM (SELECT idcashier, id, total100, total050, total020, total010, total005, total002, total001,
                 total0025, total0010, total0005, total0001,
                 ROUND(total100 * 100 + total050 * 50 + total020 * 20 + total010 * 10 + total005 * 5 + total002 * 2
                       + total001 + total0025 * 0.25 + total0010 * 0.10 + total0005 * 0.05 + total0001 * 0.01, 2) AS counted
            FROM pos_calculator
           WHERE idcashier = p_idcashier AND id = p_pid AND process = 'P') c;
END$$

-- ==============================================================================================================
-- Misc
-- ==============================================================================================================

-- Marks a bill as printed.
DROP PROCEDURE IF EXISTS app_get_MarcarImpresa$$
CREATE PROCEDURE app_get_MarcarImpresa(IN p_idpurchase DOUBLE, IN p_idcashier INT)
BEGIN
  UPDATE pos_purchases SET printed = 'Yes' WHERE idcashier = p_idcashier AND idpurchase = ROUND(p_idpurchase);
END$$

-- Program log. Never raises: the program logs its own logging failures through this procedure.
DROP PROCEDURE IF EXISTS app_get_Insertar_log$$
CREATE PROCEDURE app_get_Insertar_log(IN p_idcashier LONGTEXT, IN p_log LONGTEXT, IN p_class LONGTEXT,
                                      IN p_function LONGTEXT, IN p_created_by LONGTEXT)
BEGIN
  DECLARE CONTINUE HANDLER FOR SQLEXCEPTION BEGIN END;
  INSERT INTO pos_app_log (idcashier, log, class, function, created_by, created_at)
  VALUES (LEFT(p_idcashier, 64), p_log, LEFT(p_class, 16000), LEFT(p_function, 16000), LEFT(p_created_by, 16000), NOW());
END$$

-- Tax-authority log. Never raises either.
DROP PROCEDURE IF EXISTS app_get_Insertar_log_websrm$$
CREATE PROCEDURE app_get_Insertar_log_websrm(IN p_idcashier LONGTEXT, IN p_log LONGTEXT, IN p_class LONGTEXT,
                                             IN p_function LONGTEXT, IN p_created_by LONGTEXT)
BEGIN
  DECLARE CONTINUE HANDLER FOR SQLEXCEPTION BEGIN END;
  INSERT INTO pos_websrm_log (idcashier, log, class, function, created_by, created_at)
  VALUES (LEFT(p_idcashier, 64), p_log, LEFT(p_class, 16000), LEFT(p_function, 16000), LEFT(p_created_by, 16000), NOW());
END$$

-- Records the online ('Yes': nothing pending) / offline ('No') state of a till towards the tax authority when it
-- changes.
DROP PROCEDURE IF EXISTS NORRELIX_CHECK_WEBSRM_ONLINE_OFFLINE$$
CREATE PROCEDURE NORRELIX_CHECK_WEBSRM_ONLINE_OFFLINE(IN p_idcashier INT, IN p_mode TEXT, IN p_message TEXT)
BEGIN
  DECLARE v_last VARCHAR(10);
  SET v_last = (SELECT mode FROM pos_websrm_online_offline WHERE idcashier = p_idcashier ORDER BY id DESC LIMIT 1);
  IF v_last IS NULL OR v_last <> LEFT(IFNULL(p_mode, ''), 10) THEN
    INSERT INTO pos_websrm_online_offline (idcashier, mode, message, created_at)
    VALUES (p_idcashier, LEFT(IFNULL(p_mode, ''), 10), p_message, NOW());
  END IF;
END$$

-- A customer's pre-order: order_id is the person's next one; unpaid, posted, not special, to pick up. The delivery
-- date arrives as 'dd/MM/yyyy HH:mm'.
DROP PROCEDURE IF EXISTS APP_ORDER_CrearOrder$$
CREATE PROCEDURE APP_ORDER_CrearOrder(IN p_person_id DOUBLE, IN p_date_delivery TEXT, IN p_description TEXT,
                                      IN p_total DOUBLE, IN p_items DOUBLE, IN p_created_by TEXT, IN p_source TEXT)
BEGIN
  DECLARE v_person INT DEFAULT ROUND(IFNULL(p_person_id, 0));
  DECLARE v_delivery DATETIME;
  CALL norrolio_to_datetime(REPLACE(REPLACE(p_date_delivery, '-', '/'), '.', '/'), '%d/%m/%Y %H:%i', v_delivery);
  IF v_delivery IS NULL THEN
    CALL norrolio_to_datetime(REPLACE(REPLACE(p_date_delivery, '-', '/'), '.', '/'), '%d/%m/%Y', v_delivery);
  END IF;
  INSERT INTO pos_orders (order_id, person_id, paid, dateorder, datedelivery, items, total, description, status, special,
                          UserCreation, Delivery_Method)
  SELECT IFNULL(MAX(order_id), 0) + 1, v_person, 'N', NOW(), v_delivery, ROUND(IFNULL(p_items, 0), 2),
         ROUND(IFNULL(p_total, 0), 2), LEFT(p_description, 255), 'P', 'N', LEFT(IFNULL(p_created_by, ''), 255), 'Pickup'
    FROM pos_orders
   WHERE person_id = v_person;
END$$

-- A line of a customer's pre-order, at the catalogue price.
DROP PROCEDURE IF EXISTS APP_ORDER_CrearOrderDet$$
CREATE PROCEDURE APP_ORDER_CrearOrderDet(IN p_person_id TEXT, IN p_order_id DOUBLE, IN p_idproduct DOUBLE, IN p_quantity DOUBLE)
BEGIN
  DECLARE v_person INT;
  DECLARE v_price DECIMAL(14,2);
  DECLARE v_text TEXT;
  CALL norrolio_to_int(p_person_id, v_person);
  SET v_text = (SELECT JSON_UNQUOTE(JSON_EXTRACT(attributes, '$.price')) FROM norrelix_products WHERE id = ROUND(p_idproduct));
  CALL norrolio_to_amount(v_text, v_price);
  INSERT INTO pos_orders_det (order_id, person_id, idproduct, quantity, cost)
  VALUES (ROUND(IFNULL(p_order_id, 0)), v_person, ROUND(IFNULL(p_idproduct, 0)), ROUND(IFNULL(p_quantity, 0), 2), v_price);
END$$

-- A stock movement of a product.
DROP PROCEDURE IF EXISTS app_get_CrearStock$$
CREATE PROCEDURE app_get_CrearStock(IN p_idproduct INT, IN p_quantity INT, IN p_comments TEXT)
BEGIN
  INSERT INTO pos_stock (idproduct, quantity, comments, created_at)
  VALUES (IFNULL(p_idproduct, 0), IFNULL(p_quantity, 0), p_comments, NOW());
END$$

-- One more on the branch's counter.
DROP PROCEDURE IF EXISTS app_get_AumentarBranch$$
CREATE PROCEDURE app_get_AumentarBranch(IN p_idbranch INT)
BEGIN
  UPDATE pos_branches SET counter = counter + 1 WHERE idbranch = p_idbranch;
END$$

DELIMITER ;
