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

-- Users: the login id is system_users.id; passwords are checked by the back office (1/1234, 2/abcd;
-- 3/3333 and 4/4444 for the password-change tests).
INSERT INTO norrelix_users (id, attributes) VALUES
  (1, JSON_OBJECT('username', 'Marie Tremblay', 'gst', '567891234RT0001', 'qst', '5678912340TQ0001', 'mandataries_id', '1',
                  'address', 'rue Principale', 'apt', '', 'civic_number', '100', 'city', 'Montréal', 'postal', 'H2X 1A1',
                  'province', 'QC', 'country', 'CA', 'status', 'Created in NORRELIX'));

INSERT INTO system_users (id, attributes) VALUES
  (1, JSON_OBJECT('first_name', 'Marie', 'family_name', 'Tremblay', 'email', 'marie@example.com', 'access_token', 'token1',
                  'picture', '', 'users_id', '1', 'password_expired', 'No', 'admin', 'Y')),
  (2, JSON_OBJECT('first_name', 'Luc', 'family_name', 'Gagnon', 'email', 'luc@example.com', 'access_token', 'token2',
                  'picture', '', 'users_id', '1', 'password_expired', 'Yes', 'admin', 'N')),
  (3, JSON_OBJECT('first_name', 'Julie', 'family_name', 'Roy', 'email', 'julie@example.com', 'access_token', 'token3',
                  'picture', '', 'users_id', '1', 'password_expired', 'Yes', 'admin', 'N')),
  (4, JSON_OBJECT('first_name', 'Paul', 'family_name', 'Côté', 'email', 'paul@example.com', 'access_token', 'token4',
                  'picture', '', 'users_id', '1', 'password_expired', 'No', 'admin', 'N'));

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

-- Labels, in French, of every key the program passes to DataBase.GetLabel (the lookup ignores the key's
-- case; {0} takes the value the call passes).
INSERT INTO system_languages_labels (attributes) VALUES
  (JSON_OBJECT('label', 'msg_wrong_password', 'traduction', 'Utilisateur ou mot de passe invalide', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_cashier_closed', 'traduction', 'La caisse est fermée', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_cashier_already_open', 'traduction', 'La caisse est déjà ouverte', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_no_certificate', 'traduction', 'Aucun certificat WEB-SRM', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_certificate_expires', 'traduction', 'Le certificat expire le', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_withdrawal_needed', 'traduction', 'Un retrait est nécessaire', 'languages_id', '1')),
  (JSON_OBJECT('label', 'locked_screen', 'traduction', 'Écran verrouillé', 'languages_id', '1')),
  (JSON_OBJECT('label', 'pending_transs_rq', 'traduction', 'Transactions à envoyer', 'languages_id', '1')),
  (JSON_OBJECT('label', 'rebate', 'traduction', 'Rabais', 'languages_id', '1')),
  (JSON_OBJECT('label', 'tax_tvq', 'traduction', 'TVQ', 'languages_id', '1')),
  (JSON_OBJECT('label', 'TAX_TPS', 'traduction', 'TPS', 'languages_id', '1')),
  (JSON_OBJECT('label', 'subtotal', 'traduction', 'Sous-total', 'languages_id', '1')),
  (JSON_OBJECT('label', 'articles', 'traduction', 'Articles', 'languages_id', '1')),
  (JSON_OBJECT('label', 'holdon', 'traduction', 'En attente', 'languages_id', '1')),
  (JSON_OBJECT('label', 'delhold', 'traduction', 'Supprimer l''attente', 'languages_id', '1')),
  (JSON_OBJECT('label', 'lbl_clear_disc', 'traduction', 'Retirer les rabais', 'languages_id', '1')),
  (JSON_OBJECT('label', 'lbl_discounts', 'traduction', 'Appliquer un rabais', 'languages_id', '1')),
  (JSON_OBJECT('label', 'bills', 'traduction', 'Factures', 'languages_id', '1')),
  (JSON_OBJECT('label', 'lbl_Withdrawal', 'traduction', 'Retrait', 'languages_id', '1')),
  (JSON_OBJECT('label', 'lbl_CashAdm', 'traduction', 'Contrôle de caisse', 'languages_id', '1')),
  (JSON_OBJECT('label', 'lbl_totals', 'traduction', 'Totaux', 'languages_id', '1')),
  (JSON_OBJECT('label', 'orders', 'traduction', 'Commandes', 'languages_id', '1')),
  (JSON_OBJECT('label', 'ecomn', 'traduction', 'Commandes web', 'languages_id', '1')),
  (JSON_OBJECT('label', 'Admin', 'traduction', 'Administration', 'languages_id', '1')),
  (JSON_OBJECT('label', 'operations', 'traduction', 'Opérations', 'languages_id', '1')),
  (JSON_OBJECT('label', 'change_price', 'traduction', 'Changer le prix', 'languages_id', '1')),
  (JSON_OBJECT('label', 'WebSRMErrors', 'traduction', 'Erreurs WEB-SRM', 'languages_id', '1')),
  (JSON_OBJECT('label', 'training_mode', 'traduction', 'Mode formation', 'languages_id', '1')),
  (JSON_OBJECT('label', 'acting_as', 'traduction', 'agissant pour', 'languages_id', '1')),
  (JSON_OBJECT('label', 'internet_conected', 'traduction', 'Connecté à Internet', 'languages_id', '1')),
  (JSON_OBJECT('label', 'no_internet_connection', 'traduction', 'Aucune connexion Internet', 'languages_id', '1')),
  (JSON_OBJECT('label', 'lbl_Last_Change', 'traduction', 'Dernière monnaie rendue', 'languages_id', '1')),
  (JSON_OBJECT('label', 'lbl_Last_Transaction', 'traduction', 'Dernière transaction', 'languages_id', '1')),
  (JSON_OBJECT('label', 'you_have_orders_coming', 'traduction', 'Vous avez des commandes qui arrivent', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_trans_openned', 'traduction', 'Transaction ouverte', 'languages_id', '1')),
  (JSON_OBJECT('label', 'Closing Receipt', 'traduction', 'Facture de fermeture', 'languages_id', '1')),
  (JSON_OBJECT('label', 'Partial Refund', 'traduction', 'Remboursement partiel', 'languages_id', '1')),
  (JSON_OBJECT('label', 'Change Type of Payment', 'traduction', 'Changement du mode de paiement', 'languages_id', '1')),
  (JSON_OBJECT('label', 'DETAILS', 'traduction', 'Détails', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_Product_not_available', 'traduction', 'Produit non disponible', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_nocombo_found', 'traduction', 'Aucun combo trouvé', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_must_finish_curr_trans', 'traduction', 'Terminez d''abord la transaction en cours', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_close_app', 'traduction', 'Fermer l''application ?', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_partial_refund_conf', 'traduction', 'Rembourser une partie de cette facture ?', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_chg_price_of', 'traduction', 'Changer le prix de', 'languages_id', '1')),
  (JSON_OBJECT('label', 'enter_new_price', 'traduction', 'Entrez le nouveau prix', 'languages_id', '1')),
  (JSON_OBJECT('label', 'new_price_confir', 'traduction', 'Confirmer le nouveau prix ?', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_you_must_select_a_product', 'traduction', 'Vous devez choisir un produit', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_item_delete', 'traduction', 'Supprimer cet article ?', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_delete_holdon', 'traduction', 'Supprimer la commande en attente', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_cancel_current_order', 'traduction', 'Annuler la commande en cours ?', 'languages_id', '1')),
  (JSON_OBJECT('label', 'CASH', 'traduction', 'Comptant', 'languages_id', '1')),
  (JSON_OBJECT('label', 'DEBIT', 'traduction', 'Débit', 'languages_id', '1')),
  (JSON_OBJECT('label', 'CREDIT', 'traduction', 'Crédit', 'languages_id', '1')),
  (JSON_OBJECT('label', 'GIFT', 'traduction', 'Carte-cadeau', 'languages_id', '1')),
  (JSON_OBJECT('label', 'CHEQUE', 'traduction', 'Chèque', 'languages_id', '1')),
  (JSON_OBJECT('label', 'OTHER', 'traduction', 'Autre', 'languages_id', '1')),
  (JSON_OBJECT('label', 'ECOM', 'traduction', 'Commerce en ligne', 'languages_id', '1')),
  (JSON_OBJECT('label', 'GifCard', 'traduction', 'Carte-cadeau', 'languages_id', '1')),
  (JSON_OBJECT('label', 'cashback', 'traduction', 'Remise en argent', 'languages_id', '1')),
  (JSON_OBJECT('label', 'tips', 'traduction', 'Pourboire', 'languages_id', '1')),
  (JSON_OBJECT('label', 'rem_balance', 'traduction', 'Solde restant', 'languages_id', '1')),
  (JSON_OBJECT('label', 'amount_to_pay', 'traduction', 'Montant à payer', 'languages_id', '1')),
  (JSON_OBJECT('label', 'rounded_amount', 'traduction', 'Montant arrondi', 'languages_id', '1')),
  (JSON_OBJECT('label', 'total', 'traduction', 'Total', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_order_confirmation', 'traduction', 'Confirmer la commande ?', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_remaining_balance', 'traduction', 'Il reste un solde à payer', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_total_must_be_entered', 'traduction', 'Le montant payé doit être entré', 'languages_id', '1')),
  (JSON_OBJECT('label', 'InitialCash', 'traduction', 'Fonds de caisse', 'languages_id', '1')),
  (JSON_OBJECT('label', 'SurplusCash', 'traduction', 'Surplus de caisse', 'languages_id', '1')),
  (JSON_OBJECT('label', 'CurrentCash', 'traduction', 'Argent en caisse', 'languages_id', '1')),
  (JSON_OBJECT('label', 'Disscount', 'traduction', 'Rabais', 'languages_id', '1')),
  (JSON_OBJECT('label', 'TotalMoney', 'traduction', 'Total des ventes', 'languages_id', '1')),
  (JSON_OBJECT('label', 'Transactions', 'traduction', 'Transactions', 'languages_id', '1')),
  (JSON_OBJECT('label', 'Interac Machine', 'traduction', 'Terminal Interac', 'languages_id', '1')),
  (JSON_OBJECT('label', 'Total Debit Machine', 'traduction', 'Total du terminal', 'languages_id', '1')),
  (JSON_OBJECT('label', 'merchant_copy', 'traduction', 'Copie marchand', 'languages_id', '1')),
  (JSON_OBJECT('label', 'bill_reproduction', 'traduction', 'Reproduction', 'languages_id', '1')),
  (JSON_OBJECT('label', 'bill_chg_type_pay', 'traduction', 'Changer le mode de paiement', 'languages_id', '1')),
  (JSON_OBJECT('label', 'bill_cre_note_f_refund', 'traduction', 'Remboursement complet', 'languages_id', '1')),
  (JSON_OBJECT('label', 'bill_partial_refund', 'traduction', 'Remboursement partiel', 'languages_id', '1')),
  (JSON_OBJECT('label', 'copy', 'traduction', 'Copie', 'languages_id', '1')),
  (JSON_OBJECT('label', 'refund', 'traduction', 'Remboursement', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_merchand_copy_conf', 'traduction', 'Imprimer la copie du marchand ?', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_reproduction_conf', 'traduction', 'Imprimer une reproduction de la facture ?', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_full_refund_conf', 'traduction', 'Rembourser toute la facture ?', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_UserCreatedOnWEBSRM', 'traduction', 'Utilisateur {0} créé au WEB-SRM', 'languages_id', '1')),
  (JSON_OBJECT('label', 'mgb_CreatingUserOnWEBSRM_errors', 'traduction', 'Erreur à la création de l''utilisateur {0} au WEB-SRM', 'languages_id', '1')),
  (JSON_OBJECT('label', 'mgb_bill_waiting_for_RQ', 'traduction', 'Factures en attente d''envoi à Revenu Québec', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_all_bills_sent', 'traduction', 'Toutes les factures sont envoyées', 'languages_id', '1')),
  (JSON_OBJECT('label', 'TheOrderswereAcknoledged', 'traduction', 'Commandes confirmées : {0}', 'languages_id', '1')),
  (JSON_OBJECT('label', 'msg_Image_not_found', 'traduction', 'Image introuvable', 'languages_id', '1')),
  (JSON_OBJECT('label', 'quantity', 'traduction', 'Quantité', 'languages_id', '1')),
  (JSON_OBJECT('label', 'lbl_loading', 'traduction', 'Chargement', 'languages_id', '1'));
