-- Shop database (con, data/ShoeShop.mdb). Columns follow the program's positional inserts.
CREATE TABLE settings (lstyleid INTEGER, receiptsize INTEGER, discountper REAL, lmargin REAL, rmargin REAL);
INSERT INTO settings VALUES (1, 3, 40, 5, 5);
CREATE TABLE appsetting (msymbol TEXT);
INSERT INTO appsetting VALUES ('Rs.');
CREATE TABLE product (id INTEGER PRIMARY KEY, prdid TEXT, productname TEXT, hsncode TEXT, itemname TEXT, brand TEXT,
  category TEXT, subcategory TEXT, size TEXT, colour TEXT, details TEXT, baseamount REAL, gst REAL, gstamount REAL, totalbsp REAL);
CREATE TABLE openstock (id INTEGER PRIMARY KEY, prdid TEXT, itemname TEXT, closingbalance REAL, openstockqty REAL);
CREATE TABLE ladger (id INTEGER PRIMARY KEY, ladgerdate DATE, ladgerprdid TEXT, ladgerprdname TEXT, ladgertype TEXT,
  salepurauto TEXT, openingbal REAL, qtyplus REAL, qtyminus REAL, closingbal REAL);
CREATE TABLE purchase (id INTEGER PRIMARY KEY, purinvoiceid TEXT, purinvoicedate TEXT, vendorname TEXT, qtytotal REAL,
  pricetotal REAL, saleamttotal REAL, puramttotal REAL, gstamttotal REAL, tottotal REAL);
CREATE TABLE purchaseproduct (id INTEGER PRIMARY KEY, purchase INTEGER, prdid TEXT, itemname TEXT, qty REAL, itemprice REAL,
  saleamt REAL, puramt REAL, gstamt REAL, totalamt REAL, category TEXT, brand TEXT);
CREATE TABLE sale (id INTEGER PRIMARY KEY, invoiceid INTEGER, invoicedate DATE, custname TEXT, custmobile TEXT, sub_total REAL,
  qty_total REAL, discount_total REAL, tax_total REAL, grand_total REAL);
CREATE TABLE saleproduct (id INTEGER PRIMARY KEY, sale INTEGER, prdid TEXT, hsncode TEXT, itemname TEXT, itemqty REAL,
  itembaseamt REAL, itemdiscount REAL, itemtax REAL, itemtaxamt REAL, itemtotamt REAL);
CREATE TABLE vendor (id INTEGER PRIMARY KEY);
CREATE TABLE customer (id INTEGER PRIMARY KEY);
CREATE TABLE cashladger (id INTEGER PRIMARY KEY);
CREATE TABLE custbalance (custid INTEGER PRIMARY KEY);
CREATE TABLE category (id INTEGER PRIMARY KEY);
