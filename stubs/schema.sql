-- Working replacement for the back office's database, on PostgreSQL: the tables that the
-- stand-ins in this folder read, and the four print procedures as functions that return their
-- XML as text, or a plain error text when the bill, the store or the customer is not there.
-- Unquoted names fold to lower case, so the filters that the bill formats build match them.

CREATE TABLE IF NOT EXISTS Store (
    StoreCode integer PRIMARY KEY,
    StoreName text NOT NULL,
    StoreBrandName text,
    Address1 text,
    Address2 text,
    Address3 text,
    CityName text,
    Pincode text,
    LandLine text,
    Fax text,
    Email text,
    TINNumber text,
    CSTNumber text
);

CREATE TABLE IF NOT EXISTS Customer (
    CustomerCode integer PRIMARY KEY,
    TitleName text,
    CustomerName text,
    CAAddress1 text,
    CAAddress2 text,
    CAAddress3 text,
    CACityName text,
    CAPinCode text,
    CALandLine text,
    CAMobile text,
    CAEmail text
);

CREATE TABLE IF NOT EXISTS BillHeader (
    StoreCode integer,
    BillDate date,
    BillSeries text,
    BillNumber integer,
    CustomerCode integer,
    ROD numeric(12, 2) NOT NULL DEFAULT 0,
    OrderReference text,
    AdditionalInformation text,
    PRIMARY KEY (StoreCode, BillDate, BillSeries, BillNumber)
);

-- One row a printed line, in LineNumber order: a billed item (IsBilledItem) with its SNo,
-- followed by its sub-items.
CREATE TABLE IF NOT EXISTS BillDetail (
    StoreCode integer,
    BillDate date,
    BillSeries text,
    BillNumber integer,
    LineNumber integer,
    SNo integer NOT NULL DEFAULT 0,
    IsBilledItem boolean NOT NULL,
    ProductFullName text NOT NULL,
    AlphaBatchId text NOT NULL DEFAULT '',
    Quantity integer NOT NULL DEFAULT 0,
    MRP numeric(12, 2) NOT NULL DEFAULT 0,
    PDiscountAmt numeric(12, 2) NOT NULL DEFAULT 0,
    GrossAmount numeric(12, 2) NOT NULL DEFAULT 0,
    TaxAmount numeric(12, 2) NOT NULL DEFAULT 0,
    TransactionAmount numeric(12, 2) NOT NULL DEFAULT 0,
    PRIMARY KEY (StoreCode, BillDate, BillSeries, BillNumber, LineNumber)
);

CREATE TABLE IF NOT EXISTS OptionGroup (
    OptionGroupCode integer PRIMARY KEY,
    OptionGroupDescription text NOT NULL
);

CREATE TABLE IF NOT EXISTS OptionParameter (
    ParameterKey text PRIMARY KEY,
    ParameterValue text
);

CREATE TABLE IF NOT EXISTS NumberSeries (
    SeriesName text PRIMARY KEY
);

-- A zero DocByCode or Destination means none.
CREATE TABLE IF NOT EXISTS DCHeaderOtherInfo (
    StoreCode integer,
    BillDate date,
    BillSeries text,
    BillNumber integer,
    DocByCode integer NOT NULL DEFAULT 0,
    Destination integer NOT NULL DEFAULT 0,
    PRIMARY KEY (StoreCode, BillDate, BillSeries, BillNumber)
);

CREATE TABLE IF NOT EXISTS DocBy (
    DocByCode integer PRIMARY KEY,
    DocByName text NOT NULL
);

CREATE TABLE IF NOT EXISTS Area (
    AreaCode integer PRIMARY KEY,
    AreaName text NOT NULL
);

CREATE TABLE IF NOT EXISTS AwarenessSource (
    AwarenessSourceCode integer PRIMARY KEY,
    AwarenessSourceDescription text NOT NULL
);

CREATE OR REPLACE FUNCTION ssp_BillCopyHeader4Print(BDate date, BSeries text, BNumber integer, SCode integer)
RETURNS text LANGUAGE sql STABLE AS $$
    SELECT coalesce((
        SELECT xmlelement(name "BillInfo", xmlelement(name "BillHeader", xmlattributes(
            h.CustomerCode AS "CustomerCode", h.ROD AS "ROD", h.OrderReference AS "OrderReference",
            h.AdditionalInformation AS "AdditionalInformation")))::text
        FROM BillHeader h
        WHERE h.StoreCode = SCode AND h.BillDate = BDate AND h.BillSeries = BSeries AND h.BillNumber = BNumber),
        'Bill ' || BSeries || BNumber || ' of ' || BDate || ' not found in store ' || SCode)
$$;

CREATE OR REPLACE FUNCTION ssp_BillCopyDetail4Print(BDate date, BSeries text, BNumber integer, SCode integer)
RETURNS text LANGUAGE sql STABLE AS $$
    SELECT coalesce((
        SELECT xmlelement(name "BillInfo", xmlagg(xmlelement(name "Product", xmlattributes(
            d.SNo AS "SNo", d.IsBilledItem AS "IsBilledItem", d.ProductFullName AS "ProductFullName",
            d.AlphaBatchId AS "AlphaBatchId", d.Quantity AS "Quantity", d.MRP AS "MRP",
            d.PDiscountAmt AS "PDiscountAmt", d.GrossAmount AS "GrossAmount", d.TaxAmount AS "TaxAmount",
            d.TransactionAmount AS "TransactionAmount")) ORDER BY d.LineNumber))::text
        FROM BillDetail d
        WHERE d.StoreCode = SCode AND d.BillDate = BDate AND d.BillSeries = BSeries AND d.BillNumber = BNumber
        HAVING count(*) > 0),
        'Bill ' || BSeries || BNumber || ' of ' || BDate || ' has no products in store ' || SCode)
$$;

CREATE OR REPLACE FUNCTION ssp_GetStoreDetails4PrintOut(SCode integer)
RETURNS text LANGUAGE sql STABLE AS $$
    SELECT coalesce((
        SELECT xmlelement(name "StoreDetails", xmlelement(name "Store", xmlattributes(
            s.StoreName AS "StoreName", s.StoreBrandName AS "StoreBrandName", s.Address1 AS "Address1",
            s.Address2 AS "Address2", s.Address3 AS "Address3", s.CityName AS "CityName", s.Pincode AS "Pincode",
            s.LandLine AS "LandLine", s.Fax AS "Fax", s.Email AS "Email", s.TINNumber AS "TINNumber",
            s.CSTNumber AS "CSTNumber")))::text
        FROM Store s
        WHERE s.StoreCode = SCode),
        'Store ' || SCode || ' not found')
$$;

CREATE OR REPLACE FUNCTION ssp_GetCustomerDetails4PrintOut(CCode text)
RETURNS text LANGUAGE sql STABLE AS $$
    SELECT coalesce((
        SELECT xmlelement(name "CustomerDetails", xmlelement(name "Customer", xmlattributes(
            c.TitleName AS "TitleName", c.CustomerName AS "CustomerName", c.CAAddress1 AS "CAAddress1",
            c.CAAddress2 AS "CAAddress2", c.CAAddress3 AS "CAAddress3", c.CACityName AS "CACityName",
            c.CAPinCode AS "CAPinCode", c.CALandLine AS "CALandLine", c.CAMobile AS "CAMobile",
            c.CAEmail AS "CAEmail")))::text
        FROM Customer c
        WHERE c.CustomerCode::text = CCode),
        'Customer ' || CCode || ' not found')
$$;
