-- Sample data for the page: bill SR57 of 9 Nov 2016 in store 1, with its store, customer,
-- product rows, other info, doc-through, destination and order-through rows.
DELETE FROM BillDetail WHERE StoreCode = 1 AND BillDate = '2016-11-09' AND BillSeries = 'SR' AND BillNumber = 57;
DELETE FROM BillHeader WHERE StoreCode = 1 AND BillDate = '2016-11-09' AND BillSeries = 'SR' AND BillNumber = 57;
DELETE FROM DCHeaderOtherInfo WHERE StoreCode = 1 AND BillDate = '2016-11-09' AND BillSeries = 'SR' AND BillNumber = 57;

INSERT INTO Store VALUES (1, 'Lanta Ria Store', 'Lanta Ria', '12 Harbour Road', 'Marine Lines', 'Fort', 'Mumbai', '400001',
    '022-2200100', '022-2200101', 'store1@example.com', 'TIN27100', 'CST27100') ON CONFLICT DO NOTHING;
INSERT INTO Customer VALUES (1001, 'Mr', 'Arun Mehta', '4 Lake View', 'Powai', NULL, 'Mumbai', '400076',
    '022-2577000', '9820000001', 'arun@example.com') ON CONFLICT DO NOTHING;
INSERT INTO OptionGroup VALUES (1, 'Bill') ON CONFLICT DO NOTHING;
INSERT INTO OptionParameter VALUES ('BillFormat', 'LantaRia') ON CONFLICT DO NOTHING;
INSERT INTO NumberSeries VALUES ('SR') ON CONFLICT DO NOTHING;
INSERT INTO DocBy VALUES (1, 'Courier') ON CONFLICT DO NOTHING;
INSERT INTO Area VALUES (1, 'Pune') ON CONFLICT DO NOTHING;
INSERT INTO AwarenessSource VALUES (1, 'Web Order') ON CONFLICT DO NOTHING;

INSERT INTO BillHeader VALUES (1, '2016-11-09', 'SR', 57, 1001, 0.30, '1; AWB 7788', 'Deliver before noon');
INSERT INTO DCHeaderOtherInfo VALUES (1, '2016-11-09', 'SR', 57, 1, 1);
INSERT INTO BillDetail VALUES
    (1, '2016-11-09', 'SR', 57, 1, 1, true, 'Gift Hamper', 'HAMPER-01', 1, 1500.00, 100.00, 1400.00, 70.00, 1470.00),
    (1, '2016-11-09', 'SR', 57, 2, 0, false, 'Dry Fruit Box', 'DFBOX-02', 1, 0, 0, 0, 0, 0),
    (1, '2016-11-09', 'SR', 57, 3, 0, false, 'Greeting Card', 'CARD-03', 1, 0, 0, 0, 0, 0),
    (1, '2016-11-09', 'SR', 57, 4, 2, true, 'Tea Set', 'TEASET-04', 2, 800.00, 40.00, 1520.00, 76.00, 1596.00);
