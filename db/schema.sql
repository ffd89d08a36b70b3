-- The note print page's database (MariaDB): stores with their options, parties and credit/debit notes.

CREATE TABLE Store (
    StoreCode INT PRIMARY KEY,
    StoreName VARCHAR(100) NOT NULL,
    StoreBrandName VARCHAR(100) NOT NULL DEFAULT '',
    Address1 VARCHAR(100) NOT NULL DEFAULT '',
    Address2 VARCHAR(100) NOT NULL DEFAULT '',
    Address3 VARCHAR(100) NOT NULL DEFAULT '',
    Pincode VARCHAR(10) NOT NULL DEFAULT '',
    TINNumber VARCHAR(20) NOT NULL DEFAULT '',
    CSTNumber VARCHAR(20) NOT NULL DEFAULT '',
    LandLine VARCHAR(20) NOT NULL DEFAULT '',
    Mobile VARCHAR(20) NOT NULL DEFAULT '',
    CurrencyDescription VARCHAR(30) NOT NULL DEFAULT '',
    SubCurrency VARCHAR(30) NOT NULL DEFAULT '',
    DecimalPlaces INT NOT NULL DEFAULT 2
);

-- Option 118: 1 where the brand text of option 119 is printed as a watermark on a cancelled note.
CREATE TABLE StoreOption (
    OptionLevel INT NOT NULL,
    OptionID INT NOT NULL,
    StoreCode INT NOT NULL REFERENCES Store (StoreCode),
    OptionValue VARCHAR(100) NOT NULL,
    PRIMARY KEY (OptionLevel, OptionID, StoreCode)
);

-- Customers (PartyRole 'Customer', numeric codes) and suppliers (PartyRole 'Supplier', text codes).
CREATE TABLE Party (
    PartyRole VARCHAR(10) NOT NULL,
    PartyCode VARCHAR(20) NOT NULL,
    PartyName VARCHAR(100) NOT NULL,
    Address1 VARCHAR(100) NOT NULL DEFAULT '',
    Address2 VARCHAR(100) NOT NULL DEFAULT '',
    Address3 VARCHAR(100) NOT NULL DEFAULT '',
    City VARCHAR(50) NOT NULL DEFAULT '',
    PinCode VARCHAR(10) NOT NULL DEFAULT '',
    State VARCHAR(50) NOT NULL DEFAULT '',
    Country VARCHAR(50) NOT NULL DEFAULT '',
    Landline VARCHAR(20) NOT NULL DEFAULT '',
    Mobile VARCHAR(20) NOT NULL DEFAULT '',
    CSTNumber VARCHAR(20) NOT NULL DEFAULT '',
    TINNumber VARCHAR(20) NOT NULL DEFAULT '',
    PRIMARY KEY (PartyRole, PartyCode)
);

-- TransactionID 5/6: a customer's credit/debit note; 26/27: a supplier's. Transactionvalidity 1: cancelled.
CREATE TABLE CDNote (
    StoreCode INT NOT NULL REFERENCES Store (StoreCode),
    TransactionID INT NOT NULL,
    Series VARCHAR(10) NOT NULL,
    Number INT NOT NULL,
    NoteDate DATE NOT NULL,
    PartyRole VARCHAR(10) NOT NULL,
    PartyCode VARCHAR(20) NOT NULL,
    Amount DECIMAL(18, 3) NOT NULL,
    Particulars VARCHAR(500) NOT NULL DEFAULT '',
    Transactionvalidity TINYINT NOT NULL DEFAULT 0,
    CancelledReason VARCHAR(200) NOT NULL DEFAULT '',
    UserCancelled VARCHAR(50) NOT NULL DEFAULT '',
    PRIMARY KEY (StoreCode, TransactionID, Series, Number),
    FOREIGN KEY (PartyRole, PartyCode) REFERENCES Party (PartyRole, PartyCode)
);

DELIMITER //

CREATE FUNCTION XmlAttribute(Value VARCHAR(500)) RETURNS VARCHAR(1000) DETERMINISTIC
    RETURN REPLACE(REPLACE(REPLACE(REPLACE(Value, '&', '&amp;'), '<', '&lt;'), '>', '&gt;'), '"', '&quot;')//

-- The store's heading details as <StoreDetails><Store .../></StoreDetails>.
CREATE PROCEDURE ssp_GetStoreDetails4PrintOut(IN StoreCode INT)
BEGIN
    DECLARE Details TEXT;
    SELECT CONCAT('<StoreDetails><Store StoreName="', XmlAttribute(s.StoreName),
        '" StoreBrandName="', XmlAttribute(s.StoreBrandName), '" Address1="', XmlAttribute(s.Address1),
        '" Address2="', XmlAttribute(s.Address2), '" Address3="', XmlAttribute(s.Address3),
        '" Pincode="', XmlAttribute(s.Pincode), '" TINNumber="', XmlAttribute(s.TINNumber),
        '" CSTNumber="', XmlAttribute(s.CSTNumber), '" LandLine="', XmlAttribute(s.LandLine),
        '" Mobile="', XmlAttribute(s.Mobile), '" CurrencyDescription="', XmlAttribute(s.CurrencyDescription),
        '" SubCurrency="', XmlAttribute(s.SubCurrency), '"/></StoreDetails>')
    INTO Details FROM Store s WHERE s.StoreCode = StoreCode;
    IF Details IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Store details not found';
    END IF;
    SELECT Details;
END//

-- The note with its party; a NULL CCode leaves the party open.
CREATE PROCEDURE ssp_CDNoteDetails(IN NNumber INT, IN NSeries VARCHAR(10), IN TransID INT, IN NDate DATE,
    IN CCode VARCHAR(20), IN Role VARCHAR(10), IN SCode INT)
BEGIN
    SELECT p.PartyName AS CustomerName, DATE_FORMAT(n.NoteDate, '%d/%m/%Y') AS `Date`, n.Amount, n.Particulars,
        p.Address1, p.Address2, p.Address3, p.City, p.PinCode, p.State, p.Country, p.Landline, p.Mobile,
        p.CSTNumber, p.TINNumber, n.Transactionvalidity, n.CancelledReason, n.UserCancelled
    FROM CDNote n JOIN Party p ON p.PartyRole = n.PartyRole AND p.PartyCode = n.PartyCode
    WHERE n.StoreCode = SCode AND n.TransactionID = TransID AND n.Series = NSeries AND n.Number = NNumber
        AND n.NoteDate = NDate AND n.PartyRole = Role AND (CCode IS NULL OR n.PartyCode = CCode);
END//

DELIMITER ;
