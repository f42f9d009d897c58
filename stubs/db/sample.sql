-- A small sample company for trying the screens.

insert into Customer (custid, name, addr1, city, state, zip, country, phone, attn, salut, emailaddr,
                      billname, billaddr1, billcity, billstate, billzip, billcountry, billphone, billattn, billsalut,
                      status, prtstmt, curyid, terms, dfltshiptoid) values
  ('C001', 'Acme Supply Co', '100 Main Street', 'Springfield', 'IL', '62701', 'USA', '2175550101', 'John Carter', 'Mr. Carter', 'orders@acme.example',
   'Acme Supply Co', 'PO Box 100', 'Springfield', 'IL', '62701', 'USA', '2175550102', 'Accounts Payable', 'Dear Sir or Madam', 'A', 1, 'USD', '30', 'MAIN'),
  ('C002', 'Baker Hardware', '25 Oak Avenue', 'Madison', 'WI', '53703', 'USA', '6085550201', 'Mary Baker', 'Ms. Baker', 'info@baker.example',
   'Baker Hardware', '25 Oak Avenue', 'Madison', 'WI', '53703', 'USA', '6085550202', 'Mary Baker', 'Dear Ms. Baker', 'A', 1, 'USD', '30', 'MAIN'),
  ('C003', 'Cole Electric', '7 River Road', 'Dayton', 'OH', '45402', 'USA', '9375550301', 'Tom Cole', 'Mr. Cole', 'office@cole.example',
   'Cole Electric', '7 River Road', 'Dayton', 'OH', '45402', 'USA', '9375550302', 'Billing', 'Dear Mr. Cole', 'A', 1, 'USD', '30', ''),
  ('C004', 'Delta Farms', '400 County Line', 'Ames', 'IA', '50010', 'USA', '5155550401', 'Ann Diaz', 'Ms. Diaz', 'farm@delta.example',
   'Delta Farms', '400 County Line', 'Ames', 'IA', '50010', 'USA', '5155550402', 'Ann Diaz', 'Dear Ms. Diaz', 'A', 0, 'USD', '30', ''),
  ('C005', 'Evans Catering', '12 Elm Court', 'Peoria', 'IL', '61602', 'USA', '3095550501', 'Ed Evans', 'Mr. Evans', '',
   'Evans Catering', '12 Elm Court', 'Peoria', 'IL', '61602', 'USA', '3095550502', 'Ed Evans', 'Dear Mr. Evans', 'I', 1, 'USD', '30', '');

insert into XCustExt (custid, billtoemailaddr) values
  ('C001', 'ap@acme.example'),
  ('C002', 'billing@baker.example'),
  ('C003', 'billing@cole.example'),
  ('C004', 'ann@delta.example');

insert into Address (addrid, name, attn, addr1, city, state, zip, country, phone, fax, salut) values
  ('A001', 'Northside Collections', 'Lisa North', '1 North Plaza', 'Springfield', 'IL', '62702', 'USA', '2175550901', '2175550909', 'Ms. North'),
  ('A002', 'Regional Office', 'Paul Grant', '55 Market Street', 'Madison', 'WI', '53704', 'USA', '6085550911', '', 'Mr. Grant'),
  ('A003', 'Legal Department', 'Rita Lane', '9 Court Square', 'Dayton', 'OH', '45403', 'USA', '9375550921', '', 'Ms. Lane');

insert into XSIADDREXT (addrid, emailaddr) values
  ('A001', 'lisa.north@northside.example'),
  ('A002', 'paul.grant@regional.example'),
  ('A003', 'rita.lane@legal.example');

insert into SOAddress (custid, shiptoid, descr, name, attn, addr1, city, state, zip, country, phone, fax, emailaddr, status) values
  ('C001', 'MAIN', 'Main warehouse', 'Acme Supply Co Warehouse', 'Dock Manager', '200 Industrial Drive', 'Springfield', 'IL', '62703', 'USA', '2175550111', '', 'dock@acme.example', 'A'),
  ('C002', 'MAIN', 'Main store', 'Baker Hardware Store', 'Store Manager', '25 Oak Avenue', 'Madison', 'WI', '53703', 'USA', '6085550211', '', 'store@baker.example', 'A');

insert into CustContact (custid, contactid, name, salut, addr1, city, state, zip, country, phone, fax, emailaddr) values
  ('C001', 'JOHN', 'John Carter', 'Mr. Carter', '100 Main Street', 'Springfield', 'IL', '62701', 'USA', '2175550103', '', 'john.carter@acme.example'),
  ('C002', 'MARY', 'Mary Baker', 'Ms. Baker', '25 Oak Avenue', 'Madison', 'WI', '53703', 'USA', '6085550203', '', 'mary@baker.example');

insert into UserRec (rectype, userid, username, location, phone, emailaddress) values
  ('U', 'SYSADMIN', 'System Administrator', 'Head Office', '5555550100', 'sysadmin@sample.example'),
  ('U', 'JSMITH', 'Jane Smith', 'Collections', '5555550110', 'jane.smith@sample.example'),
  ('U', 'MBROWN', 'Mark Brown', 'Collections', '5555550120', 'mark.brown@sample.example');

insert into RptFormat (reportnbr, formatname, displayindex, filename) values
  ('08600', 'STANDARD', 0, '08600'),
  ('08600', 'ARCOLLECTIONS', 1, '08600'),
  ('08760', 'INVOICE', 0, '08760INV');

insert into XAction (actionid, actiondesc, actionstatus, actiontype, nextcotactnumdays) values
  ('CALL', 'Phone call to customer', 'A', 'T', 7),
  ('EMAIL', 'E-mail reminder', 'A', 'R', 10),
  ('LETTER', 'Collection letter', 'A', 'R', 14),
  ('OLDCALL', 'Old follow-up call', 'I', 'N', 30);

insert into XARCOLPALSETUP (crtd_datetime, crtd_prog, crtd_user, defaddaction, deffilepath) values
  (20260101, 'XC14700', 'SYSADMIN', 'CALL', '');

insert into AR_Balances (custid, cpnyid, currbal, agebal00, agebal01, agebal02, agebal03, agebal04, avgdaytopay) values
  ('C001', '0010', 500, 0, 200, 0, 0, 300, 35),
  ('C001', '0020', 250, 250, 0, 0, 0, 0, 21),
  ('C002', '0010', 600, 0, 0, 0, 450, 150, 62),
  ('C003', '0010', 1000, 1000, 0, 0, 0, 0, 15),
  ('C005', '0010', 0, 0, 0, 0, 0, 900, 120);

insert into ARDoc (custid, doctype, refnbr, cpnyid, batnbr, batseq, docdate, duedate, origdocamt, docbal, curyid,
                   curyorigdocamt, curydocbal, opendoc, rlsed, projectid, custordnbr, user1, user3, user7, docdesc) values
  ('C001', 'IN', '000101', '0010', '000011', 1, 20261101, 20261201, 1200, 1200, 'USD', 1200, 1200, 1, 1, 'P100', 'PO-7781', 'EAST', 10, 20261110, 'Supplies November'),
  ('C001', 'IN', '000102', '0010', '000011', 2, 20260915, 20261015, 800, 800, 'USD', 800, 800, 1, 1, 'P200', 'PO-7702', 'WEST', 30, 20260920, 'Supplies September'),
  ('C001', 'IN', '000103', '0010', '000008', 1, 20260710, 20260809, 450, 300, 'USD', 450, 300, 1, 1, 'P100', 'PO-7650', 'EAST', 20, 20260715, 'Supplies July'),
  ('C001', 'IN', '000090', '0010', '000005', 1, 20260501, 20260531, 650, 0, 'USD', 650, 0, 0, 1, 'P200', 'PO-7500', 'WEST', 5, 20260505, 'Supplies May'),
  ('C001', 'PA', '000500', '0010', '000012', 1, 20260620, 20260620, 800, 0, 'USD', 800, 0, 0, 1, '', '', '', 0, 0, 'Check 4411'),
  ('C001', 'CM', '000601', '0010', '000013', 1, 20261105, 20261105, 150, 150, 'USD', 150, 150, 1, 1, '', '', '', 0, 0, 'Damaged goods'),
  ('C001', 'IN', '000201', '0020', '000002', 1, 20261120, 20261220, 100, 100, 'CAD', 135, 135, 1, 1, '', 'PO-9001', '', 0, 0, 'Consulting'),
  ('C002', 'IN', '000301', '0010', '000011', 3, 20260601, 20260701, 600, 600, 'USD', 600, 600, 1, 1, 'P300', '', '', 0, 0, 'Display stands'),
  ('C003', 'IN', '000350', '0010', '000011', 4, 20261201, 20261231, 1300, 1300, 'USD', 1300, 1300, 1, 1, '', '', '', 0, 0, 'Wiring'),
  ('C005', 'IN', '000401', '0010', '000003', 1, 20251101, 20251201, 900, 900, 'USD', 900, 900, 1, 1, '', '', '', 0, 0, 'Banquet'),
  ('C003', 'IN', '000360', '0010', '000020', 1, 20261115, 20261215, 420, 420, 'USD', 420, 420, 1, 1, '', 'PO-3360', '', 0, 0, 'Order 3360'),
  ('C003', 'IN', '000370', '0010', '000021', 1, 20261201, 20261231, 2500, 2500, 'USD', 2500, 2500, 1, 1, 'P400', '', '', 0, 0, 'Panel upgrade billing'),
  ('C003', 'PA', '000395', '0010', '000024', 1, 20261205, 20261205, 200, 200, 'USD', 200, 200, 1, 1, '', '', '', 0, 0, 'Check 1212');

-- Service invoices: their batches and documents were made by the service programs.
insert into ARDoc (custid, doctype, refnbr, cpnyid, batnbr, batseq, docdate, duedate, origdocamt, docbal, curyid,
                   curyorigdocamt, curydocbal, opendoc, rlsed, crtd_prog, docdesc) values
  ('C003', 'IN', '000380', '0010', '000022', 1, 20261120, 20261220, 180, 180, 'USD', 180, 180, 1, 1, 'SN01000', 'Service call'),
  ('C003', 'IN', '000390', '0010', '000023', 1, 20261125, 20261225, 95, 95, 'USD', 95, 95, 1, 1, 'SD01000', 'Service contract');

-- The documents' batches: AR invoices and payments, an order (OM) and a project billing (BI) batch.
insert into Batch (module, batnbr, cpnyid, jrnltype, crtd_prog, rlsed, status) values
  ('AR', '000002', '0020', 'AR', '08010', 1, 'P'),
  ('AR', '000003', '0010', 'AR', '08010', 1, 'P'),
  ('AR', '000005', '0010', 'AR', '08010', 1, 'P'),
  ('AR', '000008', '0010', 'AR', '08010', 1, 'P'),
  ('AR', '000011', '0010', 'AR', '08010', 1, 'P'),
  ('AR', '000012', '0010', 'AR', '08030', 1, 'P'),
  ('AR', '000013', '0010', 'AR', '08010', 1, 'P'),
  ('AR', '000020', '0010', 'OM', '', 1, 'P'),
  ('BI', '000021', '0010', 'BI', '', 1, 'P'),
  ('AR', '000022', '0010', 'AR', 'SN01000', 1, 'P'),
  ('AR', '000023', '0010', 'AR', 'SD01000', 1, 'P'),
  ('AR', '000024', '0010', 'AR', '08030', 1, 'P');

insert into SOShipHeader (cpnyid, shipperid, custid, ordnbr, invcnbr, invcdate) values
  ('0010', 'SH003360', 'C003', 'SO003360', '000360', 20261115);

insert into PJInvHdr (draft_num, invoice_num, customer, project_billwith, inv_format_cd, invoice_date, begin_date, end_date,
                      last_bill_date, ih_id11) values
  ('D00370', '000370', 'C003', 'P400', 'PROG', 20261201, 20261101, 20261130, 0, '3');

-- Project invoice formats (INVF codes): the report in data1, its print code in data2.
insert into PJCode (code_type, code_value, data1, data2) values
  ('INVF', 'PROG', 'BI450', ''),
  ('INVF', 'STD', 'BI020', 'I1');

insert into PJBill (project, inv_format_cd) values
  ('P400', 'PROG');

insert into PJProj (customer, project, project_desc, status_pa) values
  ('C001', 'P100', 'Warehouse expansion', 'A'),
  ('C001', 'P200', 'Store fit-out', 'A'),
  ('C002', 'P300', 'Seasonal display', 'A'),
  ('C003', 'P400', 'Panel upgrade', 'A');

insert into XNoteContact (custid, contactid, addresstype, addrid, name, attn, phone) values
  ('C001', 'BILLING', 'BT', '', 'Acme Accounts', 'Accounts Payable', '2175550102'),
  ('C001', 'WAREHOUSE', 'ST', 'MAIN', 'Acme Warehouse', 'Dock Manager', '2175550111'),
  ('C001', 'JCARTER', 'OM', 'JOHN', 'John Carter', 'John Carter', '2175550103'),
  ('C001', 'COUNSEL', 'SI', 'A003', 'Legal Department', 'Rita Lane', '9375550921');

insert into XCollectorNotes (custid, notelinenbr, refnbr, contactid, notetext1, status, actionid, actiontype, actiondesc,
                             nextactiondte, actionstatus, crtd_user, crtd_datetime) values
  ('C001', '1', '000103', '', 'July invoice short shipped; partial payment received.', 'C', '', '', '', 0, '', 'JSMITH', 20260820),
  ('C001', '2', '000102', 'JCARTER', 'John Carter promised payment of the September invoice.', 'O', 'CALL', 'T', 'Phone call to customer', 20261230, 'O', 'SYSADMIN', 20261120),
  ('C001', '3', '', 'BILLING', 'Statement sent to accounts payable.', 'O', 'EMAIL', 'R', 'E-mail reminder', 20261222, 'O', 'SYSADMIN', 20261201),
  ('C001', '4', '000102', '', 'Reminder letter sent for the September invoice.', 'O', '', '', '', 0, '', 'SYSADMIN', 20261205),
  ('C002', '1', '000301', '', 'Left a message about the June invoice.', 'O', 'CALL', 'T', 'Phone call to customer', 20250101, 'O', 'SYSADMIN', 20241220);

insert into XUserCustList (userid, custid, custname) values
  ('SYSADMIN', 'C002', 'Baker Hardware');

insert into xuserlists (userid, listid, listname) values
  ('SYSADMIN', 'OVERDUE', 'Overdue accounts'),
  ('JSMITH', 'CALLS', 'Calls this week');

insert into xuserlistdet (userid, listid, custid) values
  ('SYSADMIN', 'OVERDUE', 'C002'),
  ('SYSADMIN', 'OVERDUE', 'C005'),
  ('JSMITH', 'CALLS', 'C001');

-- Letter (DO) and e-mail (EM) templates: plain-text files in the host folder's Templates,
-- with {Bookmark} and ~BOOKMARK~ marks, and the data field each mark takes.
insert into xtempl (templid, templdesc, templtype, templtarget, templpath) values
  ('REMIND', 'Payment reminder letter', 'DO', '%', :'host' || 'Templates/Reminder.txt'),
  ('PASTDUE', 'Past due invoice letter', 'DO', '%', :'host' || 'Templates/PastDue.txt'),
  ('STMT', 'Statement e-mail', 'EM', '%', :'host' || 'Templates/Statement.txt');

insert into xtempld (templid, bookmark, datafield) values
  ('REMIND', 'CoName', 'CUNAME'),
  ('REMIND', 'Address', 'CUADDR1'),
  ('REMIND', 'CityStateZip', 'CUCSZ'),
  ('REMIND', 'Salutation', 'CUBSAL'),
  ('REMIND', 'Balance', 'CBAL'),
  ('REMIND', 'DueBy', '15DAYS'),
  ('REMIND', 'User', 'USERNAME'),
  ('PASTDUE', 'CoName', 'CONAME'),
  ('PASTDUE', 'Attn', 'ATTN'),
  ('PASTDUE', 'RefNbr', 'REFNBR'),
  ('PASTDUE', 'DocDate', 'DOCDATE'),
  ('PASTDUE', 'DueDate', 'DUEDATE'),
  ('PASTDUE', 'Balance', 'CURRBAL'),
  ('PASTDUE', 'DueBy', '30DAYS'),
  ('PASTDUE', 'User', 'USERNAME'),
  ('STMT', 'SALUTATION', 'CUBSAL'),
  ('STMT', 'BALANCE', 'CBAL'),
  ('STMT', 'DUEBY', '30DAYS'),
  ('STMT', 'USER', 'USERNAME');
