-- Start-up rows: the plainest set that lets the program start, sell and report.
-- The loader sets @machine (the machine name, as Environment.MachineName gives it), @run_dir (the
-- program's run folder, with a trailing slash), @root (the project folder) and @backoffice (the
-- back office's base address, the stand-in on this machine) before this file.

SET NAMES utf8mb4;

-- Settings read by Principal through NORRELIX_GET_PARAMTER.
INSERT INTO norrelix_parameters (attributes) VALUES
  (JSON_OBJECT('name', 'PercentageTPS', 'value', '0.05')),
  (JSON_OBJECT('name', 'PercentageTVQ', 'value', '0.09975')),
  (JSON_OBJECT('name', 'Idioma', 'value', '1')),
  (JSON_OBJECT('name', 'BackOfficeURL', 'value', @backoffice)),
  (JSON_OBJECT('name', 'MY_CMS_URL', 'value', @backoffice)),
  (JSON_OBJECT('name', 'My_WebStore', 'value', '1')),
  (JSON_OBJECT('name', 'PhotoFilePathNorreLix', 'value', CONCAT(@backoffice, '/photos/'))),
  (JSON_OBJECT('name', 'ReceiptsQrPath', 'value', CONCAT(@run_dir, 'qr/'))),
  (JSON_OBJECT('name', 'printer_font', 'value', 'DejaVu Sans Mono')),
  (JSON_OBJECT('name', 'logo_print', 'value', 'No')),
  (JSON_OBJECT('name', 'logo_print_width', 'value', '200')),
  (JSON_OBJECT('name', 'logo_print_height', 'value', '80')),
  (JSON_OBJECT('name', 'logo_print_x_position', 'value', '40')),
  (JSON_OBJECT('name', 'logo_print_y_position', 'value', '0')),
  (JSON_OBJECT('name', 'AutoBlockScreen', 'value', 'No')),
  (JSON_OBJECT('name', 'AutoBlockScreenInterval', 'value', '5')),
  (JSON_OBJECT('name', 'AutoPrintReceipAfterSell', 'value', 'Yes')),
  (JSON_OBJECT('name', 'Mev_Web_Enabled', 'value', 'Yes')),
  (JSON_OBJECT('name', 'NORRELIX_TestMode', 'value', 'No')),
  (JSON_OBJECT('name', 'TrainingMode', 'value', 'No')),
  (JSON_OBJECT('name', 'SHIPMENT_PRODUCT_SKU', 'value', 'SHIP'));

-- This machine's till and its branch.
INSERT INTO pos_branches (idbranch, name, apply_surcharge, surcharge_value, surcharge_min, goal_recommended)
VALUES (1, 'Succursale 1', 'N', 0.50, 10.00, 500.00);

INSERT INTO pos_cashiers (idcashier, Machine, PrinterName, IDSUC, headerReceipt, FileSoundEcommers)
VALUES (1, @machine, 'Norrolio', '1', 'Café Norrolio\r\n100 rue Principale, Montréal QC', CONCAT(@root, '/src/Sounds/neworder.wav'));

-- The mandatary registered with the tax authority, and the till's WEB-SRM identity, enrolled.
INSERT INTO norrelix_mandataries (id, attributes) VALUES
  (1, JSON_OBJECT('identification_number', '1234567890', 'certificate_name', 'Café Norrolio', 'codauth', 'X0X0-X0X0',
                  'name', 'Café Norrolio inc.', 'nodossfo', 'ER0001', 'tps_number', '567891234RT0001',
                  'tvq_number', '5678912340TQ0001', 'civic_number', '100', 'apt', '', 'postal', 'H2X1A1'));

INSERT INTO norrelix_cash_registers (id, attributes) VALUES
  (1, JSON_OBJECT('last_signa_websrm_sent', '', 'idapprl', '0000-0000-0001', 'idsev', '0000000000000001',
                  'idversi', '0000000000000001', 'idpartn', '0000000000000001', 'versi', '1.0', 'versiparn', '0',
                  'CertificateSerialNumberNORRELIX', '0000000000000000000000000000000A',
                  'CertificateSerialNumberWebSRM', '0000000000000000000000000000000B',
                  'CertificateKeyPairName', 'norrolio-1', 'mandataries_id', 1));

INSERT INTO norrelix_certificates (serial_number, cash_registers_id, kind, key_pair_name, friendly_name, subject, issued_by, valid_from, valid_until) VALUES
  ('0000000000000000000000000000000A', 1, 'NORRELIX', 'norrolio-1', 'Norrolio till 1', 'CN=Café Norrolio', 'CN=WEB-SRM stand-in CA', NOW(), NOW() + INTERVAL 2 YEAR),
  ('0000000000000000000000000000000B', 1, 'WEBSRM', 'norrolio-1', 'WEB-SRM till 1', 'CN=Café Norrolio', 'CN=WEB-SRM stand-in CA', NOW(), NOW() + INTERVAL 2 YEAR);

-- Users: the login id is system_users.id; passwords are checked by the back office (1/1234, 2/abcd).
INSERT INTO norrelix_users (id, attributes) VALUES
  (1, JSON_OBJECT('username', 'Marie Tremblay', 'gst', '567891234RT0001', 'qst', '5678912340TQ0001', 'mandataries_id', '1',
                  'address', 'rue Principale', 'apt', '', 'civic_number', '100', 'city', 'Montréal', 'postal', 'H2X 1A1',
                  'province', 'QC', 'country', 'CA', 'status', 'Created in NORRELIX'));

INSERT INTO system_users (id, attributes) VALUES
  (1, JSON_OBJECT('first_name', 'Marie', 'family_name', 'Tremblay', 'email', 'marie@example.com', 'access_token', 'token1',
                  'picture', '', 'users_id', '1', 'password_expired', 'No', 'admin', 'Y')),
  (2, JSON_OBJECT('first_name', 'Luc', 'family_name', 'Gagnon', 'email', 'luc@example.com', 'access_token', 'token2',
                  'picture', '', 'users_id', '1', 'password_expired', 'Yes', 'admin', 'N'));

-- Catalogue. A threshold N of qc/fed_no_taxable_from taxes a line while its quantity is below N;
-- 9999 is always taxed.
INSERT INTO norrelix_categories (id, attributes) VALUES
  (1, JSON_OBJECT('name', 'Cafés', 'show', 'Yes')),
  (2, JSON_OBJECT('name', 'Repas', 'show', 'Yes')),
  (3, JSON_OBJECT('name', 'Extras', 'show', 'Yes'));

INSERT INTO norrelix_products (id, attributes) VALUES
  (1, JSON_OBJECT('name', 'Café', 'short_desc', 'Café', 'photo', 'placeholder.png', 'price', 2.50, 'categories_id', 1, 'idcate', 1, 'ordered', 1,
                  'isfather', 'No', 'products_id', '', 'available', 'Yes', 'qc_no_taxable_from', 9999, 'fed_no_taxable_from', '9999',
                  'variable_cost', 'No', 'variable_cost_sign', '+', 'compare_at_price', '', 'refundable', 'Yes', 'credit_note_allowed', 'No',
                  'extra_for_items', 'No', 'sku', 'CAFE')),
  (2, JSON_OBJECT('name', 'Beigne', 'short_desc', 'Beigne', 'photo', 'placeholder.png', 'price', 1.50, 'categories_id', 1, 'idcate', 1, 'ordered', 2,
                  'isfather', 'No', 'products_id', '', 'available', 'Yes', 'qc_no_taxable_from', 6, 'fed_no_taxable_from', '6',
                  'variable_cost', 'No', 'variable_cost_sign', '+', 'compare_at_price', '', 'refundable', 'Yes', 'credit_note_allowed', 'No',
                  'extra_for_items', 'No', 'sku', 'BEIGNE')),
  (3, JSON_OBJECT('name', 'Sandwich', 'short_desc', 'Sandwich', 'photo', 'placeholder.png', 'price', 0, 'categories_id', 2, 'idcate', 2, 'ordered', 1,
                  'isfather', 'Yes', 'products_id', '', 'available', 'Yes', 'qc_no_taxable_from', 9999, 'fed_no_taxable_from', '9999',
                  'variable_cost', 'No', 'variable_cost_sign', '+', 'compare_at_price', '', 'refundable', 'Yes', 'credit_note_allowed', 'No',
                  'extra_for_items', 'No', 'sku', 'SAND')),
  (4, JSON_OBJECT('name', 'Sandwich petit', 'short_desc', 'Petit', 'photo', 'placeholder.png', 'price', 6.00, 'categories_id', 2, 'idcate', 2, 'ordered', 1,
                  'isfather', 'No', 'products_id', '3', 'available', 'Yes', 'qc_no_taxable_from', 9999, 'fed_no_taxable_from', '9999',
                  'variable_cost', 'No', 'variable_cost_sign', '+', 'compare_at_price', '', 'refundable', 'Yes', 'credit_note_allowed', 'No',
                  'extra_for_items', 'No', 'sku', 'SAND-P')),
  (5, JSON_OBJECT('name', 'Sandwich grand', 'short_desc', 'Grand', 'photo', 'placeholder.png', 'price', 8.50, 'categories_id', 2, 'idcate', 2, 'ordered', 2,
                  'isfather', 'No', 'products_id', '3', 'available', 'Yes', 'qc_no_taxable_from', 9999, 'fed_no_taxable_from', '9999',
                  'variable_cost', 'No', 'variable_cost_sign', '+', 'compare_at_price', '', 'refundable', 'Yes', 'credit_note_allowed', 'No',
                  'extra_for_items', 'No', 'sku', 'SAND-G')),
  (6, JSON_OBJECT('name', 'Combo déjeuner', 'short_desc', 'Combo déjeuner', 'photo', 'placeholder.png', 'price', 9.99, 'categories_id', 2, 'idcate', 2, 'ordered', 2,
                  'isfather', 'No', 'products_id', '', 'available', 'Yes', 'qc_no_taxable_from', 9999, 'fed_no_taxable_from', '9999',
                  'variable_cost', 'No', 'variable_cost_sign', '+', 'compare_at_price', '', 'refundable', 'Yes', 'credit_note_allowed', 'No',
                  'extra_for_items', 'No', 'sku', 'COMBO')),
  (7, JSON_OBJECT('name', 'Divers', 'short_desc', 'Prix libre', 'photo', 'placeholder.png', 'price', 0, 'categories_id', 1, 'idcate', 1, 'ordered', 3,
                  'isfather', 'No', 'products_id', '', 'available', 'Yes', 'qc_no_taxable_from', 9999, 'fed_no_taxable_from', '9999',
                  'variable_cost', 'Yes', 'variable_cost_sign', '+', 'compare_at_price', '', 'refundable', 'No', 'credit_note_allowed', 'No',
                  'extra_for_items', 'No', 'sku', 'VAR')),
  (8, JSON_OBJECT('name', 'Jus', 'short_desc', 'Jus', 'photo', 'placeholder.png', 'price', 2.00, 'categories_id', 3, 'idcate', 3, 'ordered', 1,
                  'isfather', 'No', 'products_id', '', 'available', 'Yes', 'qc_no_taxable_from', 9999, 'fed_no_taxable_from', '9999',
                  'variable_cost', 'No', 'variable_cost_sign', '+', 'compare_at_price', '', 'refundable', 'Yes', 'credit_note_allowed', 'Yes',
                  'extra_for_items', 'No', 'sku', 'JUS')),
  (9, JSON_OBJECT('name', 'Muffin', 'short_desc', 'Muffin', 'photo', 'placeholder.png', 'price', 2.25, 'categories_id', 3, 'idcate', 3, 'ordered', 2,
                  'isfather', 'No', 'products_id', '', 'available', 'Yes', 'qc_no_taxable_from', 9999, 'fed_no_taxable_from', '9999',
                  'variable_cost', 'No', 'variable_cost_sign', '+', 'compare_at_price', '', 'refundable', 'Yes', 'credit_note_allowed', 'No',
                  'extra_for_items', 'No', 'sku', 'MUFFIN')),
  (10, JSON_OBJECT('name', 'Livraison', 'short_desc', 'Livraison', 'photo', 'placeholder.png', 'price', 5.00, 'categories_id', 3, 'idcate', 3, 'ordered', 3,
                  'isfather', 'No', 'products_id', '', 'available', 'Yes', 'qc_no_taxable_from', 9999, 'fed_no_taxable_from', '9999',
                  'variable_cost', 'No', 'variable_cost_sign', '+', 'compare_at_price', '', 'refundable', 'No', 'credit_note_allowed', 'No',
                  'extra_for_items', 'No', 'sku', 'SHIP'));

-- The combo offers one or two extras.
INSERT INTO norrelix_products_combos (attributes) VALUES
  (JSON_OBJECT('products_id', '6', 'categories_id', '3', 'min_products', 1, 'max_products', 2, 'step_products', 1));

INSERT INTO norrelix_ecom_companies (attributes) VALUES
  (JSON_OBJECT('name', 'UBER', 'logo', 'placeholder.png', 'available', 'Yes'));

INSERT INTO norrelix_withdrawals_categories (id, attributes) VALUES (1, JSON_OBJECT('name', 'Banque'));
INSERT INTO norrelix_withdrawals_subcategories (id, attributes) VALUES
  (1, JSON_OBJECT('name', 'Dépôt au coffre', 'withdrawals_categories_id', '1'));

INSERT INTO pos_cases (caseid) VALUES ('000-000');
INSERT INTO pos_messages (message_date, message) VALUES (NULL, 'Bonne journée!');
INSERT INTO pos_persons (person_id, first_name, family_name, phone) VALUES (1, 'Marie', 'Tremblay', '(514) 555-0101'), (2, 'Luc', 'Gagnon', '438-555-0199');

-- Labels of the messages the start-up adds (the others fall back to their key).
INSERT INTO system_languages_labels (attributes) VALUES
  (JSON_OBJECT('label', 'msg_wrong_password', 'traduction', 'Utilisateur ou mot de passe invalide', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_cashier_closed', 'traduction', 'La caisse est fermée', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_cashier_already_open', 'traduction', 'La caisse est déjà ouverte', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_no_certificate', 'traduction', 'Aucun certificat WEB-SRM', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_certificate_expires', 'traduction', 'Le certificat expire le', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_withdrawal_needed', 'traduction', 'Un retrait est nécessaire', 'languages_id', '1')),
  (JSON_OBJECT('label', 'locked_screen', 'traduction', 'Écran verrouillé', 'languages_id', '1')),
  (JSON_OBJECT('label', 'pending_transs_rq', 'traduction', 'Transactions à envoyer', 'languages_id', '1'));
