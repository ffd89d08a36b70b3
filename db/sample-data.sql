-- Sample data: a branded store with its own currency names and three decimals, a plain store,
-- a customer with CST and TIN numbers, one without, a supplier, and credit and debit notes of both.

INSERT INTO Store VALUES
    (1, 'Fennoren Retail Pvt Ltd', 'Fennoren Mart', '12 Harbour Road', 'Marine Drive', 'Kochi', '682001',
     'TIN-32110045', 'CST-5521', '0484-2371100', '9847000001', 'Dinars', 'Fils', 3),
    (2, 'Fennoren Wholesale', '', '4 Market Street', '', 'Thrissur', '680001',
     '', '', '', '9847000002', '', '', 2);

INSERT INTO StoreOption VALUES (1, 118, 1, '1'), (1, 119, 1, 'Fennoren Mart'), (1, 118, 2, '0');

INSERT INTO Party (PartyRole, PartyCode, PartyName, Address1, Address2, Address3, City, PinCode, State, Country,
    Landline, Mobile, CSTNumber, TINNumber) VALUES
    ('Customer', '101', 'Anil Kumar', '22 Temple Lane', 'Ernakulam North', '', 'Kochi', '682018', 'Kerala', 'India',
     '0484-2400101', '9895000101', 'CST-7781', 'TIN-32990101'),
    ('Customer', '102', 'Meera Nair', '7 Lake View', '', '', 'Thrissur', '680005', 'Kerala', 'India',
     '', '9895000102', '', ''),
    ('Supplier', 'SUP-A1', 'Malabar Traders', '3 Spice Bazaar', '', '', 'Kozhikode', '673001', 'Kerala', 'India',
     '0495-2720300', '', '', '');

INSERT INTO CDNote VALUES
    (1, 5, 'CN', 1, '2026-12-01', 'Customer', '101', 1250.500, 'Refund for returned goods', 0, '', ''),
    (1, 6, 'DN', 2, '2026-12-02', 'Customer', '101', 340.000, 'Freight charged', 0, '', ''),
    (1, 26, 'SC', 3, '2026-12-03', 'Supplier', 'SUP-A1', 5000.000, 'Short supply credited', 0, '', ''),
    (1, 27, 'SD', 4, '2026-12-04', 'Supplier', 'SUP-A1', 725.250, 'Price difference', 1, 'Entered twice', 'manager'),
    (2, 5, 'CN', 5, '2026-12-05', 'Customer', '102', 99.990, 'Discount allowed', 0, '', '');
