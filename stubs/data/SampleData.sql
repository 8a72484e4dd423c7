-- Sample data for the SQL Server stand-in's DRASARIO database (loaded after 001_AlvoRo/src/Schema.sql).
INSERT INTO Employees (EmployeeName) VALUES ('Pat Miller');
INSERT INTO Employees (EmployeeName) VALUES ('Sam Ortiz');

INSERT INTO PartCodes (CMPartCode, HPartCode) VALUES ('TRA', '400');
INSERT INTO PartCodes (CMPartCode, HPartCode) VALUES ('ENG', '200');
INSERT INTO PartCodes (CMPartCode, HPartCode) VALUES ('DOR', '120');

INSERT INTO ValidInventoryNumbers (InventoryNumber, ICRevision) VALUES ('400-12345L', 'A');
INSERT INTO ValidInventoryNumbers (InventoryNumber, ICRevision) VALUES ('200-00123', 'B');
INSERT INTO ValidInventoryNumbers (InventoryNumber, ICRevision) VALUES ('120-04567', 'A');

INSERT INTO ICModels (ICModelID, CMModelCode) VALUES (77, 'CAMRY');
INSERT INTO HModels (ICModelID, VehicleYear, MMDC) VALUES (77, 2004, 'TC');

INSERT INTO ENL (ENLName, StoreNumber, YardName, DRASARIOInstallDate, MemberDRASARIOGold, MemberDRASARIOReview, DRASARIOReviewDate1, TimeZone, Notes1, Notes2, TaxExemptID, IsPORequired, FinanceChargeRate, ChargeAppliedAfterNumDays, BillToAttentionLine, BillToAddress1, BillToCity, BillToState, BillToPostalCode, BillToCountry, FreightNotes1, ContactName, ContactPhone1, ContactFax, ContactEmail)
    VALUES ('SAMPLEYARD', 1, 'Sample Yard Auto Parts', '2001-03-12 00:00:00', 1, 0, '2005-06-01 00:00:00', 'EST', 'Open Saturdays', '', 'OH-55512', 0, 1.5, 30, 'Accounts Payable', '100 Main St', 'Columbus', 'OH', '43215', 'USA', 'Ships daily', 'Pat Miller', '614-555-0100', '614-555-0101', 'parts@sampleyard.example');
INSERT INTO ENL (ENLName, StoreNumber, YardName, DRASARIOInstallDate, MemberDRASARIOGold, MemberDRASARIOReview, TimeZone, TaxExemptID, IsPORequired, FinanceChargeRate, ChargeAppliedAfterNumDays, BillToAttentionLine, BillToAddress1, BillToAddress2, BillToCity, BillToState, BillToPostalCode, BillToCountry, ShipToAttentionLine, ShipToAddress1, ShipToCity, ShipToState, ShipToPostalCode, ShipToCountry, ContactName, ContactPhone1)
    VALUES ('ACMEAUTO', 1, 'Acme Auto Recyclers', '2002-08-20 00:00:00', 0, 1, 'EST', '', 1, 2, 15, 'Billing', '55 Yard Rd', 'Suite 4', 'Columbus', 'OH', '43004', 'USA', 'Receiving', '57 Yard Rd', 'Columbus', 'OH', '43004', 'USA', 'Lee Acme', '614-555-0200');
INSERT INTO ENL (ENLName, StoreNumber, YardName, DRASARIOInstallDate, TimeZone, BillToAddress1, BillToCity, BillToState, BillToPostalCode, BillToCountry, ContactName)
    VALUES ('BIGSALVAG', 2, 'Big Salvage of Detroit', '2003-01-05 00:00:00', 'EST', '9 River Ave', 'Detroit', 'MI', '48201', 'USA', 'Ann Big');

INSERT INTO ExchangeInventory (ENLName, StoreNumber, InventoryID, Category, InventoryNumber, ModelYear, HModelName, StockNumber, VIN, Mileage, ConditionsAndOptions, ConditionCode, BodyCode, RetailPrice, WholesalePrice, DateAcquired)
    VALUES ('ACMEAUTO', 1, 5001, 'A', '400-12345L', 2004, 'CAMRY', 'S-1001', '4T1BE32K04U000001', 82000, 'AUTO 4 SPD', 'A', 'SD', 450, 300, '2006-05-01 00:00:00');
INSERT INTO ExchangeInventory (ENLName, StoreNumber, InventoryID, Category, InventoryNumber, ModelYear, HModelName, StockNumber, VIN, Mileage, ConditionsAndOptions, ConditionCode, BodyCode, RetailPrice, WholesalePrice, DateAcquired)
    VALUES ('BIGSALVAG', 2, 7002, 'B', '400-12345', 2003, 'CAMRY', 'T-2002', '4T1BE32K03U000002', 101000, 'AUTO', 'B', 'SD', 375.5, 250, '2006-02-11 00:00:00');
INSERT INTO ExchangeInventory (ENLName, StoreNumber, InventoryID, Category, InventoryNumber, ModelYear, HModelName, StockNumber, VIN, Mileage, ConditionsAndOptions, ConditionCode, BodyCode, RetailPrice, WholesalePrice, DateAcquired)
    VALUES ('ACMEAUTO', 1, 5003, 'A', '200-00123', 1998, 'ACCORD', 'S-1003', '1HGCG5655WA000003', 140000, '2.3L', 'C', 'CP', 600, 420, '2006-04-20 00:00:00');

INSERT INTO DRASARIOSettings (IMSType, ASPURL, ASPUN, ASPPW, DRASARIOName, DRASARIONameVerificationCode)
    VALUES (0, '2F657461636F4C4F495241534152442F353630383A312E302E302E3732312F2F3A70747468', '52455355455441434F4C', '53534150455441434F4C', '44524159454C504D4153', '313734342D5953');

INSERT INTO StateProvince (StateOrProvince, StateOrProvinceName) VALUES ('OH', 'Ohio');
INSERT INTO StateProvince (StateOrProvince, StateOrProvinceName) VALUES ('MI', 'Michigan');
INSERT INTO GeoLookup (StateOrProvince, RegionDescription, PostalCode) VALUES ('OH', 'Columbus', '43004');
INSERT INTO GeoLookup (StateOrProvince, RegionDescription, PostalCode) VALUES ('OH', 'Cleveland', '44101');
INSERT INTO GeoLookup (StateOrProvince, RegionDescription, PostalCode) VALUES ('MI', 'Detroit', '48201');
