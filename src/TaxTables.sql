-- The tax tables file (ProgramDataBase/TaxTables.mde): states and their withholding options, the
-- lists of usual pay and deduction items, and the withholding rates.
CREATE TABLE Version (
    TaxTableDBVersion TEXT,
    LastUpdate DATETIME
);
INSERT INTO Version VALUES ('2026.1', '2026-01-01 00:00:00');

CREATE TABLE States (
    StateAbbr TEXT COLLATE NOCASE NOT NULL PRIMARY KEY,
    StateName TEXT COLLATE NOCASE,
    UnEmpRateDesc TEXT,
    UnEmpTaxableWageLimit TEXT,
    IncomeTax BOOLEAN NOT NULL DEFAULT 0,
    FixedPctOfFedTax BOOLEAN NOT NULL DEFAULT 0,
    AllowancesStandard BOOLEAN NOT NULL DEFAULT 0,
    AllowanceDesc TEXT,
    AllowancesAdditional BOOLEAN NOT NULL DEFAULT 0,
    AllowanceDescAdditional TEXT,
    ResidentStatus BOOLEAN NOT NULL DEFAULT 0,
    CountyTax BOOLEAN NOT NULL DEFAULT 0,
    Single BOOLEAN NOT NULL DEFAULT 0,
    ZeroExemptions BOOLEAN NOT NULL DEFAULT 0,
    HeadOfHousehold BOOLEAN NOT NULL DEFAULT 0,
    Married1Income BOOLEAN NOT NULL DEFAULT 0,
    Married2Income BOOLEAN NOT NULL DEFAULT 0,
    MarriedFileSeparate BOOLEAN NOT NULL DEFAULT 0,
    MarriedFileJoint BOOLEAN NOT NULL DEFAULT 0
);
INSERT INTO States VALUES ('AL', 'Alabama', 'New employers: 2.7%', '8000', 1, 0, 1, 'Dependents', 0, NULL, 0, 0, 1, 1, 1, 0, 0, 1, 1);
INSERT INTO States VALUES ('CA', 'California', 'New employers: 3.4%', '7000', 1, 0, 1, 'Regular allowances', 1, 'Estimated deduction allowances', 0, 0, 1, 0, 1, 1, 1, 0, 0);
INSERT INTO States VALUES ('CT', 'Connecticut', 'New employers: 2.8%', '26100', 1, 0, 0, NULL, 0, NULL, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO States VALUES ('FL', 'Florida', 'New employers: 2.7%', '7000', 0, 0, 0, NULL, 0, NULL, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO States VALUES ('MD', 'Maryland', 'New employers: 2.6%', '8500', 1, 0, 1, 'Exemptions', 0, NULL, 1, 1, 1, 0, 1, 1, 0, 0, 0);
INSERT INTO States VALUES ('NJ', 'New Jersey', 'New employers: 2.8%', '43300', 1, 0, 1, 'Allowances', 0, NULL, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO States VALUES ('VT', 'Vermont', 'New employers: 1.0%', '14800', 1, 1, 0, NULL, 0, NULL, 0, 0, 0, 0, 0, 0, 0, 0, 0);

-- Counties of a state with county tax, one table per state.
CREATE TABLE StateWithholdingMD (
    CountyCode TEXT COLLATE NOCASE NOT NULL PRIMARY KEY,
    CountyName TEXT COLLATE NOCASE
);
INSERT INTO StateWithholdingMD VALUES ('AA', 'Anne Arundel');
INSERT INTO StateWithholdingMD VALUES ('BC', 'Baltimore City');
INSERT INTO StateWithholdingMD VALUES ('MO', 'Montgomery');
INSERT INTO StateWithholdingMD VALUES ('PG', 'Prince George''s');

CREATE TABLE UDPayrollDeductList (
    ID INT NOT NULL PRIMARY KEY,
    Description TEXT COLLATE NOCASE
);
INSERT INTO UDPayrollDeductList VALUES (1, '401(k)');
INSERT INTO UDPayrollDeductList VALUES (2, 'Health Insurance');
INSERT INTO UDPayrollDeductList VALUES (3, 'Dental Insurance');
INSERT INTO UDPayrollDeductList VALUES (4, 'Life Insurance');
INSERT INTO UDPayrollDeductList VALUES (5, 'Union Dues');
INSERT INTO UDPayrollDeductList VALUES (6, 'Garnishment');
INSERT INTO UDPayrollDeductList VALUES (7, 'Loan Repayment');

CREATE TABLE UDPayrollWageList (
    ID INT NOT NULL PRIMARY KEY,
    Description TEXT COLLATE NOCASE
);
INSERT INTO UDPayrollWageList VALUES (1, 'Bonus');
INSERT INTO UDPayrollWageList VALUES (2, 'Commission');
INSERT INTO UDPayrollWageList VALUES (3, 'Tips');
INSERT INTO UDPayrollWageList VALUES (4, 'Holiday Pay');
INSERT INTO UDPayrollWageList VALUES (5, 'Reimbursement');

-- Federal income tax withholding per pay period (percentage method, allowances subtracted
-- first): the tax is BaseTax plus Pct percent of the wage over WageOver.
CREATE TABLE IncomeTaxRatesWeekly (
    Year INT NOT NULL,
    MaritalStatus TEXT COLLATE NOCASE NOT NULL,
    WageOver CURRENCY NOT NULL,
    BaseTax CURRENCY DEFAULT 0,
    Pct REAL DEFAULT 0,
    PRIMARY KEY (Year, MaritalStatus, WageOver)
);
INSERT INTO IncomeTaxRatesWeekly VALUES
    (2026, 'S', 0, 0, 0), (2026, 'S', 144, 0, 10), (2026, 'S', 383, 23.90, 12), (2026, 'S', 1113, 111.50, 22),
    (2026, 'S', 2177, 345.58, 24), (2026, 'S', 4025, 789.10, 32), (2026, 'S', 5072, 1124.14, 35), (2026, 'S', 12463, 3710.99, 37),
    (2026, 'M', 0, 0, 0), (2026, 'M', 371, 0, 10), (2026, 'M', 848, 47.70, 12), (2026, 'M', 2310, 223.14, 22),
    (2026, 'M', 4437, 691.08, 24), (2026, 'M', 8132, 1577.88, 32), (2026, 'M', 10226, 2247.96, 35), (2026, 'M', 15154, 3972.76, 37);
