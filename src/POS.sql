-- POS database (scon, data/POS.db). Columns follow the program's positional inserts.
CREATE TABLE appsetting (store_name TEXT, street1 TEXT, street2 TEXT, suburb TEXT, city TEXT, state TEXT, currency TEXT,
  termscondition TEXT, bottomtagline TEXT, thanksline TEXT);
INSERT INTO appsetting VALUES ('Shoe Shop', '', '', '', '', '', 'Rs.', '', '', 'Thank you');
CREATE TABLE category (id INTEGER PRIMARY KEY, category_name TEXT);
CREATE TABLE baseunit (id INTEGER PRIMARY KEY, base_unit TEXT);
CREATE TABLE product (id INTEGER PRIMARY KEY, prdid INTEGER, prdshortname TEXT, prdlongname TEXT, prdretailprice REAL,
  categorytype INTEGER, base REAL, baseunittype INTEGER, prdtaxrate REAL, weightauto TEXT, prdpriceedit TEXT, seqid INTEGER, prdimage TEXT);
CREATE TABLE customer (cust_namenew TEXT, cust_mobilenew TEXT, custaddressnew TEXT, citynew TEXT, statenew TEXT, pincodenew TEXT,
  locality TEXT, deleted TEXT, id INTEGER PRIMARY KEY);
CREATE TABLE area (area_name TEXT, id INTEGER PRIMARY KEY);
CREATE TABLE pincode (pincode_name TEXT, id INTEGER PRIMARY KEY);
CREATE TABLE sale (discount_total REAL, grand_total REAL, payment_date TEXT, sub_total REAL, tax_total REAL, deliverycharge REAL,
  id INTEGER PRIMARY KEY, bill_id INTEGER, cust_mobile TEXT, custaddress TEXT, pincode TEXT, invoicename TEXT, printed TEXT,
  cust_name TEXT, ordertype TEXT);
CREATE TABLE saleproduct (categorytype INTEGER, item_longname TEXT, baseunitname TEXT, prdid INTEGER, categoryname TEXT, item_name TEXT,
  item_price REAL, item_qty REAL, item_tax REAL, item_tax_ttl REAL, item_ttl_price REAL, item_mainprice REAL, sale INTEGER,
  id INTEGER PRIMARY KEY, extrainfo TEXT);
CREATE TABLE receipt (receipt_date TEXT, cust_name TEXT, ladgercust_id INTEGER, amount REAL, paymethod TEXT, accountname TEXT,
  accountno TEXT, referencetext TEXT, id INTEGER PRIMARY KEY);
CREATE TABLE custbalance (custid INTEGER PRIMARY KEY, custclosing_bal REAL);
CREATE TABLE cashladger (id INTEGER PRIMARY KEY, ladgerdate TEXT, custid INTEGER, custname TEXT, ladgertype TEXT, ref TEXT,
  reference TEXT, openingbal REAL, amtplus REAL, amtminus REAL, closingbal REAL);
CREATE TABLE ladger (id INTEGER PRIMARY KEY, ladger_date TEXT, ladgerpr_id INTEGER, ladgerpr_name TEXT, ladger_type TEXT,
  propen_bal REAL, qty_plus REAL, qty_minus REAL);
