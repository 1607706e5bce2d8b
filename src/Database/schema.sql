-- Norrolio database schema (MariaDB 10.11).
-- Load into an empty database created with CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci on a server
-- started with lower_case_table_names=1 (the program spells several tables in mixed case).
-- Tables and columns are the ones the SQL of src/ uses, plus the few tables that only the stored routines
-- use (journal, logs, transaction numbers, stock, branch, message of the day).
-- Conventions: flags are text ('Yes'/'No', 'Y'/'N'), never TINYINT(1); money is DECIMAL(12,2); "attributes"
-- columns hold a JSON object that the program reads with JSON_UNQUOTE(JSON_EXTRACT(...)).

SET NAMES utf8mb4;

-- ---------------------------------------------------------------------------------------------------------
-- Catalogue, users and settings (id + JSON attributes)
-- ---------------------------------------------------------------------------------------------------------

-- {label, traduction, languages_id}
CREATE TABLE system_languages_labels (
  id         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  attributes JSON NOT NULL
) ENGINE=InnoDB;

-- {name, value}
CREATE TABLE norrelix_parameters (
  id         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  attributes JSON NOT NULL
) ENGINE=InnoDB;

-- Login users; id is the numeric login. {first_name, family_name, email, access_token, picture,
-- users_id (-> norrelix_users.id), password_expired 'Yes'/'No', admin 'Y'/'N'}
CREATE TABLE system_users (
  id         INT NOT NULL PRIMARY KEY,
  attributes JSON NOT NULL
) ENGINE=InnoDB;

-- Tax-authority users of the mandatary. {username, gst, qst, mandataries_id, address, apt, civic_number,
-- city, postal, province, country, status 'Created in NORRELIX'|'Created in WebSRM'}
CREATE TABLE norrelix_users (
  id         INT NOT NULL PRIMARY KEY,
  attributes JSON NOT NULL
) ENGINE=InnoDB;

-- One row per till (id = pos_cashiers.idcashier). {last_signa_websrm_sent, idapprl, idsev, idversi,
-- idpartn, versi, versiparn, CertificateSerialNumberNORRELIX, CertificateSerialNumberWebSRM,
-- CertificateKeyPairName, mandataries_id}
CREATE TABLE norrelix_cash_registers (
  id         INT NOT NULL PRIMARY KEY,
  attributes JSON NOT NULL
) ENGINE=InnoDB;

-- The business registered with the tax authority. {identification_number, certificate_name, codauth,
-- name, nodossfo, tps_number, tvq_number, civic_number, apt, postal}
CREATE TABLE norrelix_mandataries (
  id         INT NOT NULL PRIMARY KEY,
  attributes JSON NOT NULL
) ENGINE=InnoDB;

-- Certificates issued to a till by the tax authority; filled by the tax-authority client.
CREATE TABLE norrelix_certificates (
  serial_number     VARCHAR(64) NOT NULL PRIMARY KEY,
  cash_registers_id INT NOT NULL,
  kind              VARCHAR(20) NOT NULL,          -- 'NORRELIX' or 'WEBSRM'
  key_pair_name     VARCHAR(100) NULL,
  friendly_name     VARCHAR(255) NULL,
  subject           VARCHAR(255) NULL,
  issued_by         VARCHAR(255) NULL,
  valid_from        DATETIME NULL,
  valid_until       DATETIME NULL,
  KEY ix_certificates_register (cash_registers_id, kind)
) ENGINE=InnoDB;

-- {name, show 'Yes'/'No'}
CREATE TABLE norrelix_categories (
  id         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  attributes JSON NOT NULL
) ENGINE=InnoDB;

-- {name, short_desc, photo, price (number), categories_id, isfather 'Yes'/'No', products_id ('' or the
-- father's id for a size), available 'Yes'/'No', qc_no_taxable_from, fed_no_taxable_from, variable_cost,
-- variable_cost_sign '+'/'-', compare_at_price, refundable, credit_note_allowed, extra_for_items, sku,
-- idcate, ordered}
CREATE TABLE norrelix_products (
  id         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  attributes JSON NOT NULL
) ENGINE=InnoDB;

-- A combo product's choices: {products_id, categories_id, min_products, max_products, step_products}
CREATE TABLE norrelix_products_combos (
  id         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  attributes JSON NOT NULL
) ENGINE=InnoDB;

-- {name, logo, available 'Yes'/'No'}
CREATE TABLE norrelix_ecom_companies (
  id         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  attributes JSON NOT NULL
) ENGINE=InnoDB;

-- {name}
CREATE TABLE norrelix_withdrawals_categories (
  id         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  attributes JSON NOT NULL
) ENGINE=InnoDB;

-- {name, withdrawals_categories_id}
CREATE TABLE norrelix_withdrawals_subcategories (
  id         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  attributes JSON NOT NULL
) ENGINE=InnoDB;

-- ---------------------------------------------------------------------------------------------------------
-- Tills, branch, drawer
-- ---------------------------------------------------------------------------------------------------------

-- One row per till, found by the machine name (Environment.MachineName).
CREATE TABLE pos_cashiers (
  idcashier           INT NOT NULL PRIMARY KEY,
  Machine             VARCHAR(64) NOT NULL,
  PrinterName         VARCHAR(255) NOT NULL DEFAULT '',
  URL                 VARCHAR(255) NOT NULL DEFAULT '',
  folder              VARCHAR(255) NOT NULL DEFAULT '',
  ejex                VARCHAR(255) NOT NULL DEFAULT '0',
  ejey                VARCHAR(255) NOT NULL DEFAULT '0',
  IDSUC               VARCHAR(255) NOT NULL DEFAULT '1',
  FontBarcode         VARCHAR(255) NOT NULL DEFAULT '',
  SizeBarcode         VARCHAR(255) NOT NULL DEFAULT '',
  PrinterLogoPath     VARCHAR(255) NOT NULL DEFAULT '',
  ThanksLogoPath      VARCHAR(255) NOT NULL DEFAULT '',
  CompanyLogoPath     VARCHAR(255) NOT NULL DEFAULT '',
  headerReceipt       TEXT NULL,
  LogoCompanybmppath  VARCHAR(255) NOT NULL DEFAULT '',
  FileStock           VARCHAR(255) NOT NULL DEFAULT '',
  FileSoundEcommers   VARCHAR(255) NOT NULL DEFAULT '',
  EnableShopify       VARCHAR(255) NOT NULL DEFAULT 'No',
  InitialDirectoryPOS VARCHAR(255) NOT NULL DEFAULT '',
  UNIQUE KEY ux_cashiers_machine (Machine)
) ENGINE=InnoDB;

-- Branch settings read by the surcharge and goal functions.
CREATE TABLE pos_branches (
  idbranch         INT NOT NULL PRIMARY KEY,
  name             VARCHAR(100) NOT NULL DEFAULT '',
  apply_surcharge  VARCHAR(1) NOT NULL DEFAULT 'N',     -- 'N' = no debit surcharge
  surcharge_value  DECIMAL(12,2) NOT NULL DEFAULT 0,
  surcharge_min    DECIMAL(12,2) NOT NULL DEFAULT 0,
  goal_recommended DECIMAL(12,2) NOT NULL DEFAULT 0,
  counter          INT NOT NULL DEFAULT 0
) ENGINE=InnoDB;

-- One row per open/close period of a till; id is the period (batch, "PID").
CREATE TABLE pos_cashiers_operations (
  idcashier       INT NOT NULL,
  id              INT NOT NULL,
  OPENDATE        DATETIME NOT NULL,
  IDUSER          VARCHAR(64) NOT NULL DEFAULT '',
  INITIALCASH     DECIMAL(12,2) NOT NULL DEFAULT 0,
  GOAL            DECIMAL(12,2) NOT NULL DEFAULT 0,
  WITHDRAWAL      DECIMAL(12,2) NOT NULL DEFAULT 0,
  OPENCOMMENTS    TEXT NULL,
  IDUSERCLOSE     VARCHAR(64) NULL,
  CLOSEDATE       DATETIME NULL,
  CLOSINGCOMMENTS TEXT NULL,
  TOTALSELLS      DECIMAL(12,2) NOT NULL DEFAULT 0,
  TOTALMONEY      DECIMAL(12,2) NOT NULL DEFAULT 0,
  TOTALCASH       DECIMAL(12,2) NOT NULL DEFAULT 0,
  INTERAC         DECIMAL(12,2) NOT NULL DEFAULT 0,
  CREDIT          DECIMAL(12,2) NOT NULL DEFAULT 0,
  TOTALTPS        DECIMAL(12,2) NOT NULL DEFAULT 0,
  TOTALTVQ        DECIMAL(12,2) NOT NULL DEFAULT 0,
  SUBTOTAL        DECIMAL(12,2) NOT NULL DEFAULT 0,
  TOTALTIPS       DECIMAL(12,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (idcashier, id)
) ENGINE=InnoDB;

-- Denomination counts of a period: process 'O' at opening, 'P' the current count, 'C' at closing.
CREATE TABLE pos_calculator (
  idcashier INT NOT NULL,
  id        INT NOT NULL,
  process   CHAR(1) NOT NULL,
  total100  INT NOT NULL DEFAULT 0,
  total050  INT NOT NULL DEFAULT 0,
  total020  INT NOT NULL DEFAULT 0,
  total010  INT NOT NULL DEFAULT 0,
  total005  INT NOT NULL DEFAULT 0,
  total002  INT NOT NULL DEFAULT 0,
  total001  INT NOT NULL DEFAULT 0,
  total0025 INT NOT NULL DEFAULT 0,
  total0010 INT NOT NULL DEFAULT 0,
  total0005 INT NOT NULL DEFAULT 0,
  total0001 INT NOT NULL DEFAULT 0,
  PRIMARY KEY (idcashier, id, process)
) ENGINE=InnoDB;

-- Each saved drawer count, with the difference to the expected cash at that moment.
CREATE TABLE pos_calculator_cuts (
  cut_id     INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  idcashier  INT NOT NULL,
  id         INT NOT NULL,
  total100   INT NOT NULL DEFAULT 0,
  total050   INT NOT NULL DEFAULT 0,
  total020   INT NOT NULL DEFAULT 0,
  total010   INT NOT NULL DEFAULT 0,
  total005   INT NOT NULL DEFAULT 0,
  total002   INT NOT NULL DEFAULT 0,
  total001   INT NOT NULL DEFAULT 0,
  total0025  INT NOT NULL DEFAULT 0,
  total0010  INT NOT NULL DEFAULT 0,
  total0005  INT NOT NULL DEFAULT 0,
  total0001  INT NOT NULL DEFAULT 0,
  UserID     VARCHAR(64) NOT NULL DEFAULT '',
  Recorddate DATETIME NOT NULL,
  cashdiff   DECIMAL(12,2) NOT NULL DEFAULT 0,
  Total      DECIMAL(12,2) NOT NULL DEFAULT 0,
  KEY ix_cuts_period (idcashier, id)
) ENGINE=InnoDB;

-- Cash taken out of (amount > 0) or put into (amount < 0) the drawer; line1 is the printed slip.
CREATE TABLE pos_withdrawals (
  id             INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  idcashier      INT NOT NULL,
  pid            INT NOT NULL,
  amount         DECIMAL(12,2) NOT NULL DEFAULT 0,
  description    TEXT NULL,
  subcategory_id INT NOT NULL DEFAULT 0,
  iduser         VARCHAR(64) NOT NULL DEFAULT '',
  created_at     DATETIME NOT NULL,
  line1          TEXT NOT NULL,
  KEY ix_withdrawals_period (idcashier, pid)
) ENGINE=InnoDB;

-- ---------------------------------------------------------------------------------------------------------
-- Sale in progress, held sales
-- ---------------------------------------------------------------------------------------------------------

-- The lines of the sale being recorded (filled by the program just before NORRELIX_CREATE_ORDER).
CREATE TABLE pos_temp (
  idcashier             INT NOT NULL,
  orden                 INT NOT NULL DEFAULT 0,
  IDPRODUCT             INT NULL,
  PRODUCTNAME           VARCHAR(255) NULL,
  QUANTITY              DECIMAL(10,2) NULL,
  PRICE                 DECIMAL(12,2) NULL,
  TOTAL                 DECIMAL(12,2) NULL,
  revenue_tax_reference VARCHAR(3) NULL,
  combo                 INT NULL DEFAULT 0,
  KEY ix_temp_cashier (idcashier, orden)
) ENGINE=InnoDB;

-- Discounts of the sale being recorded: PRICE is the discount per unit (negative), PORCENTAJE negative.
CREATE TABLE pos_purchases_discount_temp (
  IDCASHIER  INT NOT NULL,
  IDPRODUCT  INT NOT NULL,
  QUANTITY   DECIMAL(10,2) NOT NULL DEFAULT 0,
  PORCENTAJE DECIMAL(6,2) NOT NULL DEFAULT 0,
  PRICE      DECIMAL(12,2) NOT NULL DEFAULT 0,
  KEY ix_discount_temp_cashier (IDCASHIER)
) ENGINE=InnoDB;

-- Combo components of the sale being recorded.
CREATE TABLE pos_purchases_combos_temp (
  idcashier             INT NOT NULL,
  combo_id              INT NOT NULL,
  idproduct             INT NOT NULL,
  combo_idproduct       INT NOT NULL,
  combo_product_name    VARCHAR(255) NULL,
  combo_product_qty     INT NOT NULL DEFAULT 1,
  combo_product_price   DECIMAL(12,2) NOT NULL DEFAULT 0,
  combo_product_tax_ref VARCHAR(3) NULL,
  KEY ix_combos_temp_cashier (idcashier, combo_id)
) ENGINE=InnoDB;

-- Held (parked) sales and imported web orders, found by NAME.
CREATE TABLE pos_hold_on (
  id           INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  NAME         VARCHAR(100) NOT NULL,
  ITEMS        DECIMAL(10,2) NOT NULL DEFAULT 0,
  TOTAL        DECIMAL(12,2) NOT NULL DEFAULT 0,
  IDCASHIER    INT NOT NULL,
  TOTAL_TIPS   DECIMAL(12,2) NOT NULL DEFAULT 0,
  Ecom         VARCHAR(3) NOT NULL DEFAULT 'No',
  CreationDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  updatedDate  DATETIME NULL,
  line1        TEXT NULL,
  KEY ix_hold_on_name (NAME),
  KEY ix_hold_on_cashier (IDCASHIER)
) ENGINE=InnoDB;

CREATE TABLE pos_hold_on_det (
  id             INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  NAME           VARCHAR(100) NOT NULL,
  IDPRODUCT      INT NOT NULL,
  QUANTITY       DECIMAL(10,2) NOT NULL DEFAULT 0,
  IDCASHIER      INT NOT NULL,
  COST           DECIMAL(12,2) NULL,
  PRODUCTNAME    VARCHAR(255) NULL,
  combo_details  JSON NULL DEFAULT '[]',
  option_details TEXT NULL,
  KEY ix_hold_on_det_name (NAME)
) ENGINE=InnoDB;

-- ---------------------------------------------------------------------------------------------------------
-- Sales
-- ---------------------------------------------------------------------------------------------------------

-- One row per bill (sale, copy, credit note...). idpurchase counts per till.
-- line1..line4 concatenated are the receipt text (see routines.sql for the tag format).
CREATE TABLE pos_purchases (
  idcashier                INT NOT NULL,
  idpurchase               INT NOT NULL,
  id_batch                 INT NOT NULL DEFAULT 0,
  fecha                    DATETIME NOT NULL,
  items                    DECIMAL(10,2) NOT NULL DEFAULT 0,
  subtotal                 DECIMAL(12,2) NOT NULL DEFAULT 0,
  taxtps                   DECIMAL(12,2) NOT NULL DEFAULT 0,
  taxtvq                   DECIMAL(12,2) NOT NULL DEFAULT 0,
  total                    DECIMAL(12,2) NOT NULL DEFAULT 0,
  totalamountpay           DECIMAL(12,2) NOT NULL DEFAULT 0,
  vuelto                   DECIMAL(12,2) NOT NULL DEFAULT 0,
  amountpaytip             DECIMAL(12,2) NOT NULL DEFAULT 0,
  adjustment               DECIMAL(12,2) NOT NULL DEFAULT 0,    -- cash rounding
  -- tenders and other amounts given to NORRELIX_CREATE_ORDER
  totalcash                DECIMAL(12,2) NOT NULL DEFAULT 0,    -- cash kept for the sale (change deducted)
  totaldebit               DECIMAL(12,2) NOT NULL DEFAULT 0,
  totalcredit              DECIMAL(12,2) NOT NULL DEFAULT 0,
  totalcheque              DECIMAL(12,2) NOT NULL DEFAULT 0,
  totalgift                DECIMAL(12,2) NOT NULL DEFAULT 0,
  totalecom                DECIMAL(12,2) NOT NULL DEFAULT 0,
  cashback                 DECIMAL(12,2) NOT NULL DEFAULT 0,
  totaldiscount            DECIMAL(12,2) NOT NULL DEFAULT 0,
  discountperc             DECIMAL(6,2) NOT NULL DEFAULT 0,
  extradebit               DECIMAL(12,2) NOT NULL DEFAULT 0,
  userid                   VARCHAR(64) NOT NULL DEFAULT '',
  web_order_id             VARCHAR(100) NOT NULL DEFAULT '',
  line1                    TEXT NULL,
  line2                    TEXT NULL,
  line3                    TEXT NULL,
  line4                    TEXT NULL,
  typepayment              VARCHAR(30) NOT NULL DEFAULT '',
  status                   VARCHAR(20) NOT NULL DEFAULT '',     -- '', 'CANCELED', 'PARTIAL-REFUND'
  modImpr                  VARCHAR(3) NOT NULL DEFAULT 'FAC',   -- FAC, DUP, RPR, ANN
  formImpr                 VARCHAR(3) NOT NULL DEFAULT 'PAP',
  training_mode            VARCHAR(3) NOT NULL DEFAULT 'No',
  idtrans                  INT NOT NULL DEFAULT 0,
  idtrans_prefix           VARCHAR(10) NOT NULL DEFAULT '',
  idtrans_version          INT NOT NULL DEFAULT 0,
  utc                      VARCHAR(12) NOT NULL DEFAULT '',
  utc_websrm               VARCHAR(12) NOT NULL DEFAULT '',
  end_cycle                VARCHAR(3) NOT NULL DEFAULT 'No',
  printed                  VARCHAR(3) NOT NULL DEFAULT 'No',
  idpurchase_ref           INT NULL,
  noTrans                  VARCHAR(30) NULL,
  SentToRevenueQuebec      VARCHAR(3) NOT NULL DEFAULT 'No',
  RevenueBatchLot          VARCHAR(20) NULL,
  srm_response             LONGTEXT NULL,
  response_transaction     LONGTEXT NULL,
  NORRELIX_WEBSRM_DATTRANS VARCHAR(14) NULL,
  NORRELIX_DATE_CREATION   DATETIME NULL,
  NORRELIX_PAYMENT_INFO    LONGTEXT NULL,
  NORRELIX_PAYMENT_INFO_ID VARCHAR(64) NULL,
  PRIMARY KEY (idcashier, idpurchase),
  KEY ix_purchases_batch (idcashier, id_batch),
  KEY ix_purchases_ref (idcashier, idpurchase_ref),
  KEY ix_purchases_sent (idcashier, SentToRevenueQuebec)
) ENGINE=InnoDB;

-- Bill lines. product_name and productname hold the same text (the program reads both names).
CREATE TABLE pos_purchases_det (
  idcashier             INT NOT NULL,
  idpurchase            INT NOT NULL,
  orden                 INT NOT NULL,
  idproduct             INT NOT NULL DEFAULT 0,
  quantity              DECIMAL(10,2) NOT NULL DEFAULT 0,
  cost                  DECIMAL(12,2) NOT NULL DEFAULT 0,
  product_name          VARCHAR(255) NOT NULL DEFAULT '',
  productname           VARCHAR(255) NOT NULL DEFAULT '',
  revenue_tax_Reference VARCHAR(3) NOT NULL DEFAULT '',
  combo                 INT NOT NULL DEFAULT 0,
  combo_details         JSON NOT NULL DEFAULT '[]',
  discount_details      JSON NULL,
  PRIMARY KEY (idcashier, idpurchase, orden)
) ENGINE=InnoDB;

CREATE TABLE pos_purchases_discount (
  id         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  idcashier  INT NOT NULL,
  idpurchase INT NOT NULL,
  IDPRODUCT  INT NOT NULL,
  QUANTITY   DECIMAL(10,2) NOT NULL DEFAULT 0,
  PORCENTAJE DECIMAL(6,2) NOT NULL DEFAULT 0,
  price      DECIMAL(12,2) NOT NULL DEFAULT 0,
  KEY ix_purchases_discount (idcashier, idpurchase)
) ENGINE=InnoDB;

-- Transaction numbers given to the bills of each till (idtrans).
CREATE TABLE pos_transactions_websrm (
  id             INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  idtrans        INT NOT NULL,
  idcashier      INT NOT NULL,
  idbatch        INT NOT NULL DEFAULT 0,
  idpurchase     INT NOT NULL DEFAULT 0,
  trans_date     DATETIME NOT NULL,
  idtrans_prefix VARCHAR(10) NOT NULL DEFAULT '',
  KEY ix_transactions_cashier (idcashier, trans_date)
) ENGINE=InnoDB;

-- Requests/answers exchanged with the tax authority (written by its client).
CREATE TABLE pos_purchases_req_rev (
  id                   INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  idcashier            INT NULL,
  idpurchase           INT NULL,
  request              LONGTEXT NULL,
  srm_response         LONGTEXT NULL,
  response_transaction LONGTEXT NULL,
  created_at           DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
) ENGINE=InnoDB;

-- Current test case of the tax authority's certification run (one row).
CREATE TABLE pos_cases (
  caseid VARCHAR(20) NOT NULL DEFAULT '000-000'
) ENGINE=InnoDB;

-- Errors of the tax-authority client; rows with acknowledged = 'No' are shown to the cashier.
CREATE TABLE pos_websrm_error_log (
  id                INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  cash_Registers_id INT NULL,
  message           TEXT NULL,
  acknowledged      VARCHAR(3) NOT NULL DEFAULT 'No',
  return_code       VARCHAR(50) NULL,
  needs_resend      VARCHAR(3) NULL,
  users_id          VARCHAR(64) NULL,
  created_at        DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  created_by        VARCHAR(255) NULL
) ENGINE=InnoDB;

-- Annual user report ("rapport de l'utilisateur"); line1 is the printed text.
CREATE TABLE pos_user_reports (
  id                             INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  year                           INT NOT NULL,
  idcashier                      INT NOT NULL,
  mandatary                      VARCHAR(255) NULL,
  no_tps                         VARCHAR(50) NULL,
  no_tvq                         VARCHAR(50) NULL,
  user_name                      VARCHAR(255) NULL,
  address                        VARCHAR(255) NULL,
  address2                       VARCHAR(255) NULL,
  last_trans_id                  VARCHAR(30) NULL,
  last_trans_id_total            VARCHAR(30) NULL,
  last_trans_id_FormImpr         VARCHAR(10) NULL,
  last_trans_id_dest             VARCHAR(30) NULL,
  last_trans_id_created          VARCHAR(30) NULL,
  last_trans_id_websrm_processed VARCHAR(10) NULL,
  last_trans_id_notrans          VARCHAR(30) NULL,
  idapprl                        VARCHAR(50) NULL,
  sev                            VARCHAR(50) NULL,
  version                        VARCHAR(50) NULL,
  user_login_at                  VARCHAR(30) NULL,
  report_created_at              VARCHAR(30) NULL,
  sum_total_notrans              DECIMAL(12,2) NOT NULL DEFAULT 0,
  sum_total_notrans_paid         DECIMAL(12,2) NOT NULL DEFAULT 0,
  sum_subtotal                   DECIMAL(12,2) NOT NULL DEFAULT 0,
  sum_total_tps                  DECIMAL(12,2) NOT NULL DEFAULT 0,
  sum_total_tvq                  DECIMAL(12,2) NOT NULL DEFAULT 0,
  sum_total                      DECIMAL(12,2) NOT NULL DEFAULT 0,
  sum_total_adjustment           DECIMAL(12,2) NOT NULL DEFAULT 0,
  sum_total_plus_adjustment      DECIMAL(12,2) NOT NULL DEFAULT 0,
  line1                          TEXT NOT NULL,
  srm_response                   LONGTEXT NULL,
  response_transaction           LONGTEXT NULL,
  jsonToSend                     LONGTEXT NULL,
  training_mode                  VARCHAR(3) NOT NULL DEFAULT 'No',
  url_QrCode                     TEXT NULL,
  url_rawQrCode                  TEXT NULL,
  KEY ix_user_reports_cashier (idcashier)
) ENGINE=InnoDB;

-- ---------------------------------------------------------------------------------------------------------
-- Customer pre-orders
-- ---------------------------------------------------------------------------------------------------------

CREATE TABLE pos_persons (
  person_id   INT NOT NULL PRIMARY KEY,
  first_name  VARCHAR(100) NOT NULL DEFAULT '',
  family_name VARCHAR(100) NOT NULL DEFAULT '',
  phone       VARCHAR(50) NOT NULL DEFAULT ''
) ENGINE=InnoDB;

CREATE TABLE pos_orders (
  id              INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  order_id        INT NOT NULL,
  person_id       INT NOT NULL,
  idpurchase      INT NULL,
  paid            CHAR(1) NOT NULL DEFAULT 'N',
  dateorder       DATETIME NOT NULL,
  datedelivery    DATETIME NULL,
  items           DECIMAL(10,2) NOT NULL DEFAULT 0,
  total           DECIMAL(12,2) NOT NULL DEFAULT 0,
  description     VARCHAR(255) NULL,
  status          CHAR(1) NOT NULL DEFAULT 'P',
  special         CHAR(1) NOT NULL DEFAULT 'N',
  UserCreation    VARCHAR(255) NOT NULL DEFAULT '',
  UserUpdate      VARCHAR(255) NULL,
  Delivery_Method VARCHAR(50) NOT NULL DEFAULT '',
  ecomid          VARCHAR(50) NULL,
  orderId         VARCHAR(50) NULL,
  UNIQUE KEY ux_orders_person (person_id, order_id)
) ENGINE=InnoDB;

CREATE TABLE pos_orders_det (
  order_id  INT NOT NULL,
  person_id INT NOT NULL,
  idproduct INT NOT NULL,
  quantity  DECIMAL(10,2) NOT NULL DEFAULT 0,
  cost      DECIMAL(12,2) NOT NULL DEFAULT 0,
  KEY ix_orders_det (person_id, order_id)
) ENGINE=InnoDB;

-- ---------------------------------------------------------------------------------------------------------
-- Reports
-- ---------------------------------------------------------------------------------------------------------

CREATE TABLE pos_sqls (
  id   INT NOT NULL PRIMARY KEY,
  sqls TEXT NOT NULL
) ENGINE=InnoDB;

CREATE TABLE rep_reports_head (
  rep_id     INT NOT NULL PRIMARY KEY,
  rep_sql_id INT NOT NULL,
  rep_header TEXT NULL,
  rep_title  VARCHAR(255) NULL,
  rep_break  VARCHAR(255) NULL
) ENGINE=InnoDB;

-- ---------------------------------------------------------------------------------------------------------
-- Logs and journals
-- ---------------------------------------------------------------------------------------------------------

-- Lock/unlock and training-mode events of users.
CREATE TABLE pos_audit_users (
  id                INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  users_id          VARCHAR(64) NULL,
  cash_registers_id INT NULL,
  message           TEXT NULL,
  record_date       DATETIME NULL,
  created_by        VARCHAR(255) NULL,
  created_at        DATETIME NULL,
  updated_at        DATETIME NULL,
  updated_by        VARCHAR(255) NULL
) ENGINE=InnoDB;

-- Activity journal of each bill (NORRELIX_CREATE_ORDER_JOURNAL_SAVE).
CREATE TABLE norrelix_journal (
  id                INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  journal_id        INT NULL,
  cash_registers_id VARCHAR(64) NULL,
  bills_id          INT NULL,
  activity          VARCHAR(255) NULL,
  log               LONGTEXT NULL,
  training_mode     VARCHAR(3) NULL,
  created_by        VARCHAR(255) NULL,
  updated_by        VARCHAR(255) NULL,
  created_at        DATETIME NULL,
  updated_at        DATETIME NULL,
  trans_date        DATETIME NULL,
  KEY ix_journal_bill (cash_registers_id, bills_id)
) ENGINE=InnoDB;

-- Program error/trace log (app_get_Insertar_log); wide columns so that logging never fails.
CREATE TABLE pos_app_log (
  id         BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  idcashier  VARCHAR(64) NULL,
  log        LONGTEXT NULL,
  class      TEXT NULL,
  function   TEXT NULL,
  created_by TEXT NULL,
  created_at DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
) ENGINE=InnoDB;

-- Tax-authority log (app_get_Insertar_log_websrm).
CREATE TABLE pos_websrm_log (
  id         BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  idcashier  VARCHAR(64) NULL,
  log        LONGTEXT NULL,
  class      TEXT NULL,
  function   TEXT NULL,
  created_by TEXT NULL,
  created_at DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
) ENGINE=InnoDB;

-- Online/offline state changes of a till towards the tax authority.
CREATE TABLE pos_websrm_online_offline (
  id         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  idcashier  INT NULL,
  mode       VARCHAR(10) NULL,        -- 'Yes' online (nothing pending), 'No' offline
  message    TEXT NULL,
  created_at DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
) ENGINE=InnoDB;

-- Stock movements (app_get_CrearStock).
CREATE TABLE pos_stock (
  id         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  idproduct  INT NOT NULL,
  quantity   INT NOT NULL DEFAULT 0,
  comments   TEXT NULL,
  created_at DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
) ENGINE=InnoDB;

-- Message of the day (app_text_GetMessageToday): the row of today's date, else the newest undated one.
CREATE TABLE pos_messages (
  id           INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  message_date DATE NULL,
  message      TEXT NOT NULL
) ENGINE=InnoDB;
