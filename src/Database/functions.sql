-- Norrolio stored functions (MariaDB 10.11). Load after schema.sql (and routines.sql).
-- The program calls them as `select f(args) from dual` and reads the one value with GetDecimal
-- (numbers) or GetString (text), both of which throw on NULL: every function therefore returns
-- 0 or '' instead of NULL. Amounts are DECIMAL(12,2); counts and ids are INT.
--
-- Which bills of a batch count as sales (the batch sums, counts and the expected drawer cash):
--   pos_purchases rows of the till (idcashier) and batch (id_batch = pid) that are
--   * not a voided transaction: typepayment <> 'CANCELED-TRANS';
--   * not cancelled: status <> 'CANCELED' (a void, or a bill that was refunded or replaced by a
--     later bill, e.g. a payment-type change or a partial refund, no longer counts);
--   * not a copy or a cancellation notice: modImpr NOT IN ('DUP','RPR','ANN'). Copies (merchant copy,
--     reproduction) repeat a bill that is already counted; the 'ANN' credit note of a full refund
--     goes with the original bill, which is then 'CANCELED' and so out of the sums.
-- Tender columns: totalcash is the cash kept for the sale (change deducted), totaldebit,
-- totalcredit, totalgift, totalcheque, totalecom the other tenders, amountpaytip the tip,
-- cashback the cash given back from the drawer, totaldiscount the discount.
-- pos_withdrawals.amount: a withdrawal is positive, a deposit negative.
-- pos_calculator.process: 'O' opening count, 'P' current count, 'C' closing count.

-- ---------------------------------------------------------------------------------------------------------
-- Oracle built-in missing in MariaDB 10.11 (GetHoraServer: to_number(DATE_FORMAT(sysdate(),'%H%i')))
-- ---------------------------------------------------------------------------------------------------------

DELIMITER $$

DROP FUNCTION IF EXISTS to_number$$
CREATE FUNCTION to_number(s VARCHAR(255)) RETURNS DECIMAL(30,6)
  DETERMINISTIC NO SQL
  COMMENT 'Oracle TO_NUMBER(text): the number the text holds; 0 for NULL or text that is no number'
BEGIN
  DECLARE v VARCHAR(255) DEFAULT TRIM(IFNULL(s, ''));
  IF v REGEXP '^[-+]?([0-9]+[.]?[0-9]*|[.][0-9]+)([eE][-+]?[0-9]+)?$' THEN
    RETURN CAST(v AS DOUBLE);
  END IF;
  RETURN 0;
END$$

-- ---------------------------------------------------------------------------------------------------------
-- Till settings, found by the machine name (pos_cashiers.Machine)
-- ---------------------------------------------------------------------------------------------------------

DROP FUNCTION IF EXISTS app_get_GetcashierIDCashier$$
CREATE FUNCTION app_get_GetcashierIDCashier(p_machine VARCHAR(255)) RETURNS INT
  READS SQL DATA
  COMMENT 'idcashier of the till of that machine; 0 if none'
BEGIN
  RETURN IFNULL((SELECT c.idcashier FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), 0);
END$$

DROP FUNCTION IF EXISTS app_get_GetcashierIDSUCURSAL$$
CREATE FUNCTION app_get_GetcashierIDSUCURSAL(p_machine VARCHAR(255)) RETURNS INT
  READS SQL DATA
  COMMENT 'branch (IDSUC) of the till of that machine; 0 if none'
BEGIN
  DECLARE v VARCHAR(255) DEFAULT TRIM(IFNULL((SELECT c.IDSUC FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), ''));
  RETURN IF(v REGEXP '^[-+]?[0-9]+$', CAST(v AS SIGNED), 0);
END$$

DROP FUNCTION IF EXISTS app_get_Getcashierurl$$
CREATE FUNCTION app_get_Getcashierurl(p_machine VARCHAR(255)) RETURNS VARCHAR(255)
  READS SQL DATA
  COMMENT 'URL of the till of that machine; empty if none'
BEGIN
  RETURN IFNULL((SELECT c.URL FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_get_Getcashierfolder$$
CREATE FUNCTION app_get_Getcashierfolder(p_machine VARCHAR(255)) RETURNS VARCHAR(255)
  READS SQL DATA
  COMMENT 'folder of the till of that machine; empty if none'
BEGIN
  RETURN IFNULL((SELECT c.folder FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_get_Getcashierejex$$
CREATE FUNCTION app_get_Getcashierejex(p_machine VARCHAR(255)) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'ejex (x offset) of the till of that machine as a number; 0 if none or not a number'
BEGIN
  DECLARE v VARCHAR(255) DEFAULT TRIM(IFNULL((SELECT c.ejex FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), ''));
  RETURN IF(v REGEXP '^[-+]?([0-9]+[.]?[0-9]*|[.][0-9]+)$', CAST(v AS DECIMAL(12,2)), 0);
END$$

DROP FUNCTION IF EXISTS app_get_Getcashierejey$$
CREATE FUNCTION app_get_Getcashierejey(p_machine VARCHAR(255)) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'ejey (y offset) of the till of that machine as a number; 0 if none or not a number'
BEGIN
  DECLARE v VARCHAR(255) DEFAULT TRIM(IFNULL((SELECT c.ejey FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), ''));
  RETURN IF(v REGEXP '^[-+]?([0-9]+[.]?[0-9]*|[.][0-9]+)$', CAST(v AS DECIMAL(12,2)), 0);
END$$

DROP FUNCTION IF EXISTS app_get_GetCashierPrinterName$$
CREATE FUNCTION app_get_GetCashierPrinterName(p_machine VARCHAR(255)) RETURNS VARCHAR(255)
  READS SQL DATA
  COMMENT 'receipt printer of the till of that machine; empty if none'
BEGIN
  RETURN IFNULL((SELECT c.PrinterName FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_get_GetCashierPrinterLogoPath$$
CREATE FUNCTION app_get_GetCashierPrinterLogoPath(p_machine VARCHAR(255)) RETURNS VARCHAR(255)
  READS SQL DATA
  COMMENT 'PrinterLogoPath of the till of that machine; empty if none'
BEGIN
  RETURN IFNULL((SELECT c.PrinterLogoPath FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_get_GetCashierCompanyLogoPath$$
CREATE FUNCTION app_get_GetCashierCompanyLogoPath(p_machine VARCHAR(255)) RETURNS VARCHAR(255)
  READS SQL DATA
  COMMENT 'CompanyLogoPath of the till of that machine; empty if none'
BEGIN
  RETURN IFNULL((SELECT c.CompanyLogoPath FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_get_GetCashierBMPLogoPath$$
CREATE FUNCTION app_get_GetCashierBMPLogoPath(p_machine VARCHAR(255)) RETURNS VARCHAR(255)
  READS SQL DATA
  COMMENT 'LogoCompanybmppath of the till of that machine; empty if none'
BEGIN
  RETURN IFNULL((SELECT c.LogoCompanybmppath FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_get_GetCashierThanksLogoPath$$
CREATE FUNCTION app_get_GetCashierThanksLogoPath(p_machine VARCHAR(255)) RETURNS VARCHAR(255)
  READS SQL DATA
  COMMENT 'ThanksLogoPath of the till of that machine; empty if none'
BEGIN
  RETURN IFNULL((SELECT c.ThanksLogoPath FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_get_GetCashierEnableShopify$$
CREATE FUNCTION app_get_GetCashierEnableShopify(p_machine VARCHAR(255)) RETURNS VARCHAR(255)
  READS SQL DATA
  COMMENT 'EnableShopify flag of the till of that machine; empty if none'
BEGIN
  RETURN IFNULL((SELECT c.EnableShopify FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_get_GetCashierFileStock$$
CREATE FUNCTION app_get_GetCashierFileStock(p_machine VARCHAR(255)) RETURNS VARCHAR(255)
  READS SQL DATA
  COMMENT 'FileStock of the till of that machine; empty if none'
BEGIN
  RETURN IFNULL((SELECT c.FileStock FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_get_GetFontBarcode$$
CREATE FUNCTION app_get_GetFontBarcode(p_machine VARCHAR(255)) RETURNS VARCHAR(255)
  READS SQL DATA
  COMMENT 'FontBarcode of the till of that machine; empty if none'
BEGIN
  RETURN IFNULL((SELECT c.FontBarcode FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_get_GetSizeBarcode$$
CREATE FUNCTION app_get_GetSizeBarcode(p_machine VARCHAR(255)) RETURNS VARCHAR(255)
  READS SQL DATA
  COMMENT 'SizeBarcode of the till of that machine; empty if none'
BEGIN
  RETURN IFNULL((SELECT c.SizeBarcode FROM pos_cashiers c WHERE c.Machine = p_machine LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_text_GetHeaderText$$
CREATE FUNCTION app_text_GetHeaderText(p_idcashier INT) RETURNS TEXT
  READS SQL DATA
  COMMENT 'receipt header text of the till (pos_cashiers.headerReceipt); empty if none'
BEGIN
  RETURN IFNULL((SELECT c.headerReceipt FROM pos_cashiers c WHERE c.idcashier = p_idcashier LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_text_GetMessageToday$$
CREATE FUNCTION app_text_GetMessageToday() RETURNS TEXT
  READS SQL DATA
  COMMENT 'message of the day: the pos_messages row of today, else the newest undated one, else empty'
BEGIN
  RETURN IFNULL(COALESCE(
    (SELECT m.message FROM pos_messages m WHERE m.message_date = CURDATE() ORDER BY m.id DESC LIMIT 1),
    (SELECT m.message FROM pos_messages m WHERE m.message_date IS NULL ORDER BY m.id DESC LIMIT 1)), '');
END$$

DROP FUNCTION IF EXISTS app_get_chequearInternet$$
CREATE FUNCTION app_get_chequearInternet() RETURNS INT
  DETERMINISTIC NO SQL
  COMMENT '1 (> 0 means connected): the database server answered. The program calls it without parentheses, which MariaDB rejects'
BEGIN
  RETURN 1;
END$$

-- ---------------------------------------------------------------------------------------------------------
-- Users and customer pre-orders
-- ---------------------------------------------------------------------------------------------------------

DROP FUNCTION IF EXISTS APP_USERS_UserAdm$$
CREATE FUNCTION APP_USERS_UserAdm(p_user VARCHAR(64)) RETURNS VARCHAR(1)
  READS SQL DATA
  COMMENT '''Y'' if the system user (id = login) is an administrator (attributes.admin = ''Y''), else ''N'''
BEGIN
  DECLARE v VARCHAR(10);
  SELECT JSON_UNQUOTE(JSON_EXTRACT(u.attributes, '$.admin')) INTO v
    FROM system_users u WHERE CAST(u.id AS CHAR) = TRIM(p_user) LIMIT 1;
  RETURN IF(UPPER(IFNULL(v, '')) IN ('Y', 'YES'), 'Y', 'N');
END$$

DROP FUNCTION IF EXISTS APP_USERS_GetUserName$$
CREATE FUNCTION APP_USERS_GetUserName(p_user VARCHAR(64)) RETURNS VARCHAR(255)
  READS SQL DATA
  COMMENT 'first and family name of the system user (id = login); empty if none'
BEGIN
  RETURN IFNULL((SELECT TRIM(CONCAT(IFNULL(JSON_UNQUOTE(JSON_EXTRACT(u.attributes, '$.first_name')), ''), ' ',
                                    IFNULL(JSON_UNQUOTE(JSON_EXTRACT(u.attributes, '$.family_name')), '')))
                   FROM system_users u WHERE CAST(u.id AS CHAR) = TRIM(p_user) LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS APP_USERS_GetIdBlock$$
CREATE FUNCTION APP_USERS_GetIdBlock(p_id INT) RETURNS VARCHAR(64)
  READS SQL DATA
  COMMENT 'the login of the system user with that id, as text (the user who may unlock the blocked screen); empty if no such user'
BEGIN
  RETURN IFNULL((SELECT CAST(u.id AS CHAR) FROM system_users u WHERE u.id = p_id LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS APP_ORDER_Getpidordenfuturo$$
CREATE FUNCTION APP_ORDER_Getpidordenfuturo(p_person_id DOUBLE) RETURNS VARCHAR(20)
  READS SQL DATA
  COMMENT 'order_id of the latest pre-order (future order) of that customer, as text; ''0'' if none'
BEGIN
  RETURN CAST(IFNULL((SELECT MAX(o.order_id) FROM pos_orders o WHERE o.person_id = p_person_id), 0) AS CHAR);
END$$

-- ---------------------------------------------------------------------------------------------------------
-- Bills
-- ---------------------------------------------------------------------------------------------------------

DROP FUNCTION IF EXISTS app_get_GetultimoNumeroOrder$$
CREATE FUNCTION app_get_GetultimoNumeroOrder(p_idcashier INT) RETURNS INT
  READS SQL DATA
  COMMENT 'last bill number (MAX idpurchase) of the till; 0 if none'
BEGIN
  RETURN IFNULL((SELECT MAX(p.idpurchase) FROM pos_purchases p WHERE p.idcashier = p_idcashier), 0);
END$$

DROP FUNCTION IF EXISTS app_get_BuscarTipoDePago$$
CREATE FUNCTION app_get_BuscarTipoDePago(p_idpurchase INT) RETURNS VARCHAR(30)
  READS SQL DATA
  COMMENT 'payment type of the bill with that number (the newest one if several tills have it); empty if none'
BEGIN
  RETURN IFNULL((SELECT p.typepayment FROM pos_purchases p WHERE p.idpurchase = p_idpurchase
                  ORDER BY p.fecha DESC, p.idcashier LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerTipoPagoFacturaVieja$$
CREATE FUNCTION app_get_ObtenerTipoPagoFacturaVieja(p_idpurchase INT) RETURNS VARCHAR(30)
  READS SQL DATA
  COMMENT 'payment type of an earlier bill (the newest one if several tills have that number); empty if none'
BEGIN
  RETURN IFNULL((SELECT p.typepayment FROM pos_purchases p WHERE p.idpurchase = p_idpurchase
                  ORDER BY p.fecha DESC, p.idcashier LIMIT 1), '');
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerMontoFacturaVieja$$
CREATE FUNCTION app_get_ObtenerMontoFacturaVieja(p_idpurchase INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'total of an earlier bill (the newest one if several tills have that number); 0 if none'
BEGIN
  RETURN IFNULL((SELECT p.total FROM pos_purchases p WHERE p.idpurchase = p_idpurchase
                  ORDER BY p.fecha DESC, p.idcashier LIMIT 1), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerMInimoIdPurchase$$
CREATE FUNCTION app_get_ObtenerMInimoIdPurchase(p_idcashier INT, p_pid INT) RETURNS INT
  READS SQL DATA
  COMMENT 'first bill number (MIN idpurchase) of the batch; 0 if none'
BEGIN
  RETURN IFNULL((SELECT MIN(p.idpurchase) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid), 0);
END$$

DROP FUNCTION IF EXISTS NORRELIX_COUNT_TRANSACTION_PER_YEAR$$
CREATE FUNCTION NORRELIX_COUNT_TRANSACTION_PER_YEAR(p_idcashier INT, p_year INT) RETURNS INT
  READS SQL DATA
  COMMENT 'number of bills of the till dated in that calendar year'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier
                    AND p.fecha >= MAKEDATE(p_year, 1) AND p.fecha < MAKEDATE(p_year + 1, 1)), 0);
END$$

DROP FUNCTION IF EXISTS app_get_GetRedondeoCanada$$
CREATE FUNCTION app_get_GetRedondeoCanada(p_total DOUBLE) RETURNS DECIMAL(12,2)
  DETERMINISTIC NO SQL
  COMMENT 'cash rounding to the nearest 0.05, as the amount to add to the total (10.02 -> -0.02, 10.03 -> 0.02)'
BEGIN
  DECLARE v DECIMAL(14,2) DEFAULT CAST(IFNULL(p_total, 0) AS DECIMAL(14,2));
  RETURN ROUND(v / 0.05, 0) * 0.05 - v;
END$$

-- ---------------------------------------------------------------------------------------------------------
-- Cash-drawer periods (pos_cashiers_operations; id = batch = PID)
-- ---------------------------------------------------------------------------------------------------------

DROP FUNCTION IF EXISTS app_get_CajaAbierta$$
CREATE FUNCTION app_get_CajaAbierta(p_idcashier INT) RETURNS INT
  READS SQL DATA
  COMMENT '1 if the till has an open period (no CLOSEDATE), else 0'
BEGIN
  RETURN IF(EXISTS(SELECT 1 FROM pos_cashiers_operations o
                    WHERE o.idcashier = p_idcashier AND o.CLOSEDATE IS NULL), 1, 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerPidActualCajaAbierta$$
CREATE FUNCTION app_get_ObtenerPidActualCajaAbierta(p_idcashier INT) RETURNS INT
  READS SQL DATA
  COMMENT 'id (PID) of the open period of the till; 0 if none is open'
BEGIN
  RETURN IFNULL((SELECT MAX(o.id) FROM pos_cashiers_operations o
                  WHERE o.idcashier = p_idcashier AND o.CLOSEDATE IS NULL), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerUltimoPidCajaCerrada$$
CREATE FUNCTION app_get_ObtenerUltimoPidCajaCerrada(p_idcashier INT) RETURNS INT
  READS SQL DATA
  COMMENT 'id of the last closed period of the till; 0 if none'
BEGIN
  RETURN IFNULL((SELECT MAX(o.id) FROM pos_cashiers_operations o
                  WHERE o.idcashier = p_idcashier AND o.CLOSEDATE IS NOT NULL), 0);
END$$

DROP FUNCTION IF EXISTS app_get_GetultimoNumeroCierre$$
CREATE FUNCTION app_get_GetultimoNumeroCierre(p_idcashier INT) RETURNS INT
  READS SQL DATA
  COMMENT 'latest period id of the till, open or closed; 0 if none'
BEGIN
  RETURN IFNULL((SELECT MAX(o.id) FROM pos_cashiers_operations o WHERE o.idcashier = p_idcashier), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerGoal$$
CREATE FUNCTION app_get_ObtenerGoal(p_idcashier INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'sales goal of the open period of the till; 0 if none is open'
BEGIN
  RETURN IFNULL((SELECT o.GOAL FROM pos_cashiers_operations o
                  WHERE o.idcashier = p_idcashier AND o.CLOSEDATE IS NULL ORDER BY o.id DESC LIMIT 1), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerWithdrawal$$
CREATE FUNCTION app_get_ObtenerWithdrawal(p_idcashier INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'withdrawal threshold (cash to keep before a withdrawal is due) of the open period; 0 if none is open'
BEGIN
  RETURN IFNULL((SELECT o.WITHDRAWAL FROM pos_cashiers_operations o
                  WHERE o.idcashier = p_idcashier AND o.CLOSEDATE IS NULL ORDER BY o.id DESC LIMIT 1), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerInitialCash$$
CREATE FUNCTION app_get_ObtenerInitialCash(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'initial cash of that period; 0 if none'
BEGIN
  RETURN IFNULL((SELECT o.INITIALCASH FROM pos_cashiers_operations o
                  WHERE o.idcashier = p_idcashier AND o.id = p_pid LIMIT 1), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerGoalRecomendado$$
CREATE FUNCTION app_get_ObtenerGoalRecomendado(p_idbranch INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'suggested goal of the branch (pos_branches.goal_recommended); 1000.00 when the branch has none'
BEGIN
  DECLARE v DECIMAL(12,2) DEFAULT IFNULL((SELECT b.goal_recommended FROM pos_branches b
                                           WHERE b.idbranch = p_idbranch LIMIT 1), 0);
  RETURN IF(v > 0, v, 1000.00);
END$$

-- ---------------------------------------------------------------------------------------------------------
-- Branch: debit surcharge
-- ---------------------------------------------------------------------------------------------------------

DROP FUNCTION IF EXISTS app_get_Getaplicasourcharge$$
CREATE FUNCTION app_get_Getaplicasourcharge(p_idbranch INT) RETURNS VARCHAR(1)
  READS SQL DATA
  COMMENT '''Y'' if the branch applies the debit surcharge, ''N'' if not or no such branch'
BEGIN
  DECLARE v VARCHAR(10) DEFAULT UPPER(TRIM(IFNULL((SELECT b.apply_surcharge FROM pos_branches b
                                                     WHERE b.idbranch = p_idbranch LIMIT 1), 'N')));
  RETURN IF(v IN ('Y', 'YES'), 'Y', 'N');
END$$

DROP FUNCTION IF EXISTS app_get_GetSourchargeBranchValue$$
CREATE FUNCTION app_get_GetSourchargeBranchValue(p_idbranch INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'debit surcharge amount of the branch; 0 if none'
BEGIN
  RETURN IFNULL((SELECT b.surcharge_value FROM pos_branches b WHERE b.idbranch = p_idbranch LIMIT 1), 0);
END$$

DROP FUNCTION IF EXISTS app_get_GetSourchargeBranchValueMIN$$
CREATE FUNCTION app_get_GetSourchargeBranchValueMIN(p_idbranch INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'debit total below which the surcharge applies; 0 if none'
BEGIN
  RETURN IFNULL((SELECT b.surcharge_min FROM pos_branches b WHERE b.idbranch = p_idbranch LIMIT 1), 0);
END$$

-- ---------------------------------------------------------------------------------------------------------
-- Batch sums over the counted sales (see the head of this file)
-- ---------------------------------------------------------------------------------------------------------

DROP FUNCTION IF EXISTS app_get_obtenermontovendido$$
CREATE FUNCTION app_get_obtenermontovendido(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'total sold in the batch (sum of bill totals)'
BEGIN
  RETURN IFNULL((SELECT SUM(p.total) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerMontoVendidoCash$$
CREATE FUNCTION app_get_ObtenerMontoVendidoCash(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'cash taken in the batch (cash kept, change deducted)'
BEGIN
  RETURN IFNULL((SELECT SUM(p.totalcash) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerMontoVendidoDebit$$
CREATE FUNCTION app_get_ObtenerMontoVendidoDebit(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'debit taken in the batch'
BEGIN
  RETURN IFNULL((SELECT SUM(p.totaldebit) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerMontoVendidoCredit$$
CREATE FUNCTION app_get_ObtenerMontoVendidoCredit(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'credit card taken in the batch'
BEGIN
  RETURN IFNULL((SELECT SUM(p.totalcredit) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerMontoVendidoGift$$
CREATE FUNCTION app_get_ObtenerMontoVendidoGift(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'gift cards taken in the batch'
BEGIN
  RETURN IFNULL((SELECT SUM(p.totalgift) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerMontoVendidoCheque$$
CREATE FUNCTION app_get_ObtenerMontoVendidoCheque(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'cheques taken in the batch'
BEGIN
  RETURN IFNULL((SELECT SUM(p.totalcheque) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerMontoVendidoEcom$$
CREATE FUNCTION app_get_ObtenerMontoVendidoEcom(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'e-commerce payments taken in the batch'
BEGIN
  RETURN IFNULL((SELECT SUM(p.totalecom) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerMontoVendidoTips$$
CREATE FUNCTION app_get_ObtenerMontoVendidoTips(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'tips taken in the batch'
BEGIN
  RETURN IFNULL((SELECT SUM(p.amountpaytip) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerTotalCashBack$$
CREATE FUNCTION app_get_ObtenerTotalCashBack(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'cash back given out of the drawer in the batch'
BEGIN
  RETURN IFNULL((SELECT SUM(p.cashback) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerTotalDiscountAmount$$
CREATE FUNCTION app_get_ObtenerTotalDiscountAmount(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'discounts given in the batch (sum of totaldiscount, with its stored sign)'
BEGIN
  RETURN IFNULL((SELECT SUM(p.totaldiscount) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')), 0);
END$$

-- Counts of the sales of the batch that used each tender.

DROP FUNCTION IF EXISTS app_get_ObtenerCantidadCash$$
CREATE FUNCTION app_get_ObtenerCantidadCash(p_idcashier INT, p_pid INT) RETURNS INT
  READS SQL DATA
  COMMENT 'number of sales of the batch paid (partly) in cash'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')
                    AND p.totalcash <> 0), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerCantidadDebit$$
CREATE FUNCTION app_get_ObtenerCantidadDebit(p_idcashier INT, p_pid INT) RETURNS INT
  READS SQL DATA
  COMMENT 'number of sales of the batch paid (partly) by debit'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')
                    AND p.totaldebit <> 0), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerCantidadCredit$$
CREATE FUNCTION app_get_ObtenerCantidadCredit(p_idcashier INT, p_pid INT) RETURNS INT
  READS SQL DATA
  COMMENT 'number of sales of the batch paid (partly) by credit card'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')
                    AND p.totalcredit <> 0), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerCantidadGift$$
CREATE FUNCTION app_get_ObtenerCantidadGift(p_idcashier INT, p_pid INT) RETURNS INT
  READS SQL DATA
  COMMENT 'number of sales of the batch paid (partly) by gift card'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')
                    AND p.totalgift <> 0), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerCantidadCheque$$
CREATE FUNCTION app_get_ObtenerCantidadCheque(p_idcashier INT, p_pid INT) RETURNS INT
  READS SQL DATA
  COMMENT 'number of sales of the batch paid (partly) by cheque'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')
                    AND p.totalcheque <> 0), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerCantidadEcom$$
CREATE FUNCTION app_get_ObtenerCantidadEcom(p_idcashier INT, p_pid INT) RETURNS INT
  READS SQL DATA
  COMMENT 'number of sales of the batch paid (partly) through e-commerce'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')
                    AND p.totalecom <> 0), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerCantidadDebitMachIne$$
CREATE FUNCTION app_get_ObtenerCantidadDebitMachIne(p_idcashier INT, p_pid INT) RETURNS INT
  READS SQL DATA
  COMMENT 'card-terminal operations of the batch: debit payments plus credit payments'
BEGIN
  RETURN IFNULL((SELECT SUM((p.totaldebit <> 0) + (p.totalcredit <> 0)) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerCantidadCashBack$$
CREATE FUNCTION app_get_ObtenerCantidadCashBack(p_idcashier INT, p_pid INT) RETURNS INT
  READS SQL DATA
  COMMENT 'number of sales of the batch with cash back'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')
                    AND p.cashback <> 0), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerCantidadDescuentos$$
CREATE FUNCTION app_get_ObtenerCantidadDescuentos(p_idcashier INT, p_pid INT) RETURNS INT
  READS SQL DATA
  COMMENT 'number of sales of the batch with a discount'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
                    AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN')
                    AND p.totaldiscount <> 0), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerCantidadFacturasAnul$$
CREATE FUNCTION app_get_ObtenerCantidadFacturasAnul(p_idcashier INT, p_pid INT) RETURNS INT
  READS SQL DATA
  COMMENT 'number of bills of the batch that were voided or cancelled (refunded or replaced)'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM pos_purchases p
                  WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
                    AND (p.typepayment = 'CANCELED-TRANS' OR p.status = 'CANCELED')), 0);
END$$

-- ---------------------------------------------------------------------------------------------------------
-- Withdrawals and deposits of the batch (pos_withdrawals.pid = batch)
-- ---------------------------------------------------------------------------------------------------------

DROP FUNCTION IF EXISTS app_get_WithdrawalsAmount$$
CREATE FUNCTION app_get_WithdrawalsAmount(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'net cash taken out of the drawer in the batch (withdrawals positive, deposits negative)'
BEGIN
  RETURN IFNULL((SELECT SUM(w.amount) FROM pos_withdrawals w
                  WHERE w.idcashier = p_idcashier AND w.pid = p_pid), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerCantidadRetiros$$
CREATE FUNCTION app_get_ObtenerCantidadRetiros(p_idcashier INT, p_pid INT) RETURNS INT
  READS SQL DATA
  COMMENT 'number of withdrawals and deposits recorded in the batch'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM pos_withdrawals w
                  WHERE w.idcashier = p_idcashier AND w.pid = p_pid), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerUltimoCierreParcial$$
CREATE FUNCTION app_get_ObtenerUltimoCierreParcial(p_idcashier INT, p_pid INT) RETURNS INT
  READS SQL DATA
  COMMENT 'id of the latest withdrawal/deposit of the batch; 0 if none'
BEGIN
  RETURN IFNULL((SELECT MAX(w.id) FROM pos_withdrawals w
                  WHERE w.idcashier = p_idcashier AND w.pid = p_pid), 0);
END$$

-- ---------------------------------------------------------------------------------------------------------
-- Drawer cash and counts
-- ---------------------------------------------------------------------------------------------------------

DROP FUNCTION IF EXISTS app_get_TotalCurrentCash$$
CREATE FUNCTION app_get_TotalCurrentCash(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'cash expected in the drawer: initial cash + cash taken - cash back - withdrawals (deposits add)'
BEGIN
  DECLARE v_initial DECIMAL(12,2) DEFAULT 0;
  DECLARE v_cash DECIMAL(12,2) DEFAULT 0;
  DECLARE v_cashback DECIMAL(12,2) DEFAULT 0;
  DECLARE v_withdrawn DECIMAL(12,2) DEFAULT 0;

  SET v_initial = IFNULL((SELECT o.INITIALCASH FROM pos_cashiers_operations o
                           WHERE o.idcashier = p_idcashier AND o.id = p_pid LIMIT 1), 0);
  SELECT IFNULL(SUM(p.totalcash), 0), IFNULL(SUM(p.cashback), 0) INTO v_cash, v_cashback
    FROM pos_purchases p
   WHERE p.idcashier = p_idcashier AND p.id_batch = p_pid
     AND p.typepayment <> 'CANCELED-TRANS' AND p.status <> 'CANCELED'
     AND p.modImpr NOT IN ('DUP', 'RPR', 'ANN');
  SET v_withdrawn = IFNULL((SELECT SUM(w.amount) FROM pos_withdrawals w
                             WHERE w.idcashier = p_idcashier AND w.pid = p_pid), 0);
  RETURN v_initial + v_cash - v_cashback - v_withdrawn;
END$$

DROP FUNCTION IF EXISTS app_calculator_GetTotalCalculatorOpen$$
CREATE FUNCTION app_calculator_GetTotalCalculatorOpen(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'cash counted at the opening of the period (process O); 0 if not counted'
BEGIN
  RETURN IFNULL((SELECT c.total100 * 100 + c.total050 * 50 + c.total020 * 20 + c.total010 * 10
                        + c.total005 * 5 + c.total002 * 2 + c.total001 * 1 + c.total0025 * 0.25
                        + c.total0010 * 0.10 + c.total0005 * 0.05 + c.total0001 * 0.01
                   FROM pos_calculator c
                  WHERE c.idcashier = p_idcashier AND c.id = p_pid AND c.process = 'O' LIMIT 1), 0);
END$$

DROP FUNCTION IF EXISTS app_calculator_GetTotalCalculatorActual$$
CREATE FUNCTION app_calculator_GetTotalCalculatorActual(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'cash of the current drawer count of the period (process P); 0 if not counted'
BEGIN
  RETURN IFNULL((SELECT c.total100 * 100 + c.total050 * 50 + c.total020 * 20 + c.total010 * 10
                        + c.total005 * 5 + c.total002 * 2 + c.total001 * 1 + c.total0025 * 0.25
                        + c.total0010 * 0.10 + c.total0005 * 0.05 + c.total0001 * 0.01
                   FROM pos_calculator c
                  WHERE c.idcashier = p_idcashier AND c.id = p_pid AND c.process = 'P' LIMIT 1), 0);
END$$

DROP FUNCTION IF EXISTS app_calculator_GetTotalCalculatorClose$$
CREATE FUNCTION app_calculator_GetTotalCalculatorClose(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'cash counted at the closing of the period (process C); 0 if not counted'
BEGIN
  RETURN IFNULL((SELECT c.total100 * 100 + c.total050 * 50 + c.total020 * 20 + c.total010 * 10
                        + c.total005 * 5 + c.total002 * 2 + c.total001 * 1 + c.total0025 * 0.25
                        + c.total0010 * 0.10 + c.total0005 * 0.05 + c.total0001 * 0.01
                   FROM pos_calculator c
                  WHERE c.idcashier = p_idcashier AND c.id = p_pid AND c.process = 'C' LIMIT 1), 0);
END$$

DROP FUNCTION IF EXISTS app_get_GetCashDiffActual$$
CREATE FUNCTION app_get_GetCashDiffActual(p_idcashier INT, p_pid INT) RETURNS DECIMAL(12,2)
  READS SQL DATA
  COMMENT 'current drawer count (process P) minus the cash expected (app_get_TotalCurrentCash); negative = missing'
BEGIN
  RETURN app_calculator_GetTotalCalculatorActual(p_idcashier, p_pid)
         - app_get_TotalCurrentCash(p_idcashier, p_pid);
END$$

DROP FUNCTION IF EXISTS APP_CALCULATOR_GetTextoDiff$$
CREATE FUNCTION APP_CALCULATOR_GetTextoDiff(p_idcashier INT, p_pid INT) RETURNS TEXT
  READS SQL DATA
  COMMENT 'opening details of the period: opening count against the last closing count, and the opening comment'
BEGIN
  DECLARE v_found INT DEFAULT 0;
  DECLARE v_comments TEXT DEFAULT '';
  DECLARE v_prev INT DEFAULT 0;
  DECLARE v_open DECIMAL(12,2) DEFAULT 0;
  DECLARE v_close DECIMAL(12,2) DEFAULT 0;
  DECLARE v_text TEXT;

  SELECT COUNT(*), IFNULL(MAX(o.OPENCOMMENTS), '') INTO v_found, v_comments
    FROM pos_cashiers_operations o WHERE o.idcashier = p_idcashier AND o.id = p_pid;
  IF v_found = 0 THEN
    RETURN '';
  END IF;
  SET v_prev = IFNULL((SELECT MAX(o.id) FROM pos_cashiers_operations o
                        WHERE o.idcashier = p_idcashier AND o.id < p_pid AND o.CLOSEDATE IS NOT NULL), 0);
  SET v_open = app_calculator_GetTotalCalculatorOpen(p_idcashier, p_pid);
  IF v_prev = 0 THEN
    SET v_text = CONCAT('Opening count: ', v_open, ' (no previous closing)');
  ELSE
    SET v_close = app_calculator_GetTotalCalculatorClose(p_idcashier, v_prev);
    SET v_text = CONCAT('Opening count: ', v_open, '  Last closing (#', v_prev, '): ', v_close,
                        '  Difference: ', v_open - v_close);
  END IF;
  IF TRIM(v_comments) <> '' THEN
    SET v_text = CONCAT(v_text, '\r\n', 'Comment: ', v_comments);
  END IF;
  RETURN IFNULL(v_text, '');
END$$

-- ---------------------------------------------------------------------------------------------------------
-- Held sales and catalogue
-- ---------------------------------------------------------------------------------------------------------

DROP FUNCTION IF EXISTS app_get_PersonasHoldOnAmount$$
CREATE FUNCTION app_get_PersonasHoldOnAmount(p_idcashier INT) RETURNS INT
  READS SQL DATA
  COMMENT 'number of held sales (pos_hold_on) of the till; > 0 enables the hold-on button'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM pos_hold_on h WHERE h.IDCASHIER = p_idcashier), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenetIndicesCategorias$$
CREATE FUNCTION app_get_ObtenetIndicesCategorias() RETURNS INT
  READS SQL DATA
  COMMENT 'largest number of loadable products (top-level, available) in one shown category; at least 1'
BEGIN
  RETURN GREATEST(1, IFNULL((
    SELECT MAX(n) FROM (
      SELECT COUNT(*) AS n
        FROM norrelix_products p
        JOIN norrelix_categories c
          ON CAST(c.id AS CHAR) = JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.categories_id'))
       WHERE JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.products_id')) = ''
         AND JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.available')) = 'Yes'
         AND JSON_UNQUOTE(JSON_EXTRACT(c.attributes, '$.show')) = 'Yes'
       GROUP BY c.id) per_category), 0));
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerCantidadProductos$$
CREATE FUNCTION app_get_ObtenerCantidadProductos() RETURNS INT
  READS SQL DATA
  COMMENT 'number of products the sell screen loads (top-level, available) = rows of the product load'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM norrelix_products p
                  WHERE JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.products_id')) = ''
                    AND JSON_UNQUOTE(JSON_EXTRACT(p.attributes, '$.available')) = 'Yes'), 0);
END$$

DROP FUNCTION IF EXISTS app_get_ObtenerCantidadCategorias$$
CREATE FUNCTION app_get_ObtenerCantidadCategorias() RETURNS INT
  READS SQL DATA
  COMMENT 'number of categories shown on the sell screen (show = Yes)'
BEGIN
  RETURN IFNULL((SELECT COUNT(*) FROM norrelix_categories c
                  WHERE JSON_UNQUOTE(JSON_EXTRACT(c.attributes, '$.show')) = 'Yes'), 0);
END$$

DELIMITER ;
