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
-- AA stands for no state: an employee added while the company has none gets it.
INSERT INTO States VALUES ('AA', 'None', NULL, NULL, 0, 0, 0, NULL, 0, NULL, 0, 0, 0, 0, 0, 0, 0, 0, 0);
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

-- The same for the other pay periods, each table named by the PayPeriodDesc it serves: the annual
-- brackets divided by the periods of the year (Daily 260, Weekly 52, Biweekly 26, Semimonthly 24,
-- Monthly 12).
CREATE TABLE IncomeTaxRatesDaily (
    Year INT NOT NULL,
    MaritalStatus TEXT COLLATE NOCASE NOT NULL,
    WageOver CURRENCY NOT NULL,
    BaseTax CURRENCY DEFAULT 0,
    Pct REAL DEFAULT 0,
    PRIMARY KEY (Year, MaritalStatus, WageOver)
);
INSERT INTO IncomeTaxRatesDaily VALUES
    (2026, 'S', 0, 0, 0), (2026, 'S', 29, 0, 10), (2026, 'S', 77, 4.80, 12), (2026, 'S', 223, 22.32, 22),
    (2026, 'S', 435, 68.96, 24), (2026, 'S', 805, 157.76, 32), (2026, 'S', 1014, 224.64, 35), (2026, 'S', 2493, 742.29, 37),
    (2026, 'M', 0, 0, 0), (2026, 'M', 74, 0, 10), (2026, 'M', 170, 9.60, 12), (2026, 'M', 462, 44.64, 22),
    (2026, 'M', 887, 138.14, 24), (2026, 'M', 1626, 315.50, 32), (2026, 'M', 2045, 449.58, 35), (2026, 'M', 3031, 794.68, 37);

CREATE TABLE IncomeTaxRatesBiweekly (
    Year INT NOT NULL,
    MaritalStatus TEXT COLLATE NOCASE NOT NULL,
    WageOver CURRENCY NOT NULL,
    BaseTax CURRENCY DEFAULT 0,
    Pct REAL DEFAULT 0,
    PRIMARY KEY (Year, MaritalStatus, WageOver)
);
INSERT INTO IncomeTaxRatesBiweekly VALUES
    (2026, 'S', 0, 0, 0), (2026, 'S', 288, 0, 10), (2026, 'S', 765, 47.70, 12), (2026, 'S', 2227, 223.14, 22),
    (2026, 'S', 4354, 691.08, 24), (2026, 'S', 8049, 1577.88, 32), (2026, 'S', 10143, 2247.96, 35), (2026, 'S', 24927, 7422.36, 37),
    (2026, 'M', 0, 0, 0), (2026, 'M', 742, 0, 10), (2026, 'M', 1696, 95.40, 12), (2026, 'M', 4619, 446.16, 22),
    (2026, 'M', 8873, 1382.04, 24), (2026, 'M', 16263, 3155.64, 32), (2026, 'M', 20452, 4496.12, 35), (2026, 'M', 30308, 7945.72, 37);

CREATE TABLE IncomeTaxRatesSemimonthly (
    Year INT NOT NULL,
    MaritalStatus TEXT COLLATE NOCASE NOT NULL,
    WageOver CURRENCY NOT NULL,
    BaseTax CURRENCY DEFAULT 0,
    Pct REAL DEFAULT 0,
    PRIMARY KEY (Year, MaritalStatus, WageOver)
);
INSERT INTO IncomeTaxRatesSemimonthly VALUES
    (2026, 'S', 0, 0, 0), (2026, 'S', 313, 0, 10), (2026, 'S', 829, 51.60, 12), (2026, 'S', 2413, 241.68, 22),
    (2026, 'S', 4717, 748.56, 24), (2026, 'S', 8720, 1709.28, 32), (2026, 'S', 10989, 2435.36, 35), (2026, 'S', 27004, 8040.61, 37),
    (2026, 'M', 0, 0, 0), (2026, 'M', 804, 0, 10), (2026, 'M', 1838, 103.40, 12), (2026, 'M', 5004, 483.32, 22),
    (2026, 'M', 9613, 1497.30, 24), (2026, 'M', 17619, 3418.74, 32), (2026, 'M', 22156, 4870.58, 35), (2026, 'M', 32833, 8607.53, 37);

CREATE TABLE IncomeTaxRatesMonthly (
    Year INT NOT NULL,
    MaritalStatus TEXT COLLATE NOCASE NOT NULL,
    WageOver CURRENCY NOT NULL,
    BaseTax CURRENCY DEFAULT 0,
    Pct REAL DEFAULT 0,
    PRIMARY KEY (Year, MaritalStatus, WageOver)
);
INSERT INTO IncomeTaxRatesMonthly VALUES
    (2026, 'S', 0, 0, 0), (2026, 'S', 625, 0, 10), (2026, 'S', 1658, 103.30, 12), (2026, 'S', 4825, 483.34, 22),
    (2026, 'S', 9433, 1497.10, 24), (2026, 'S', 17440, 3418.78, 32), (2026, 'S', 21977, 4870.62, 35), (2026, 'S', 54008, 16081.47, 37),
    (2026, 'M', 0, 0, 0), (2026, 'M', 1608, 0, 10), (2026, 'M', 3675, 206.70, 12), (2026, 'M', 10008, 966.66, 22),
    (2026, 'M', 19225, 2994.40, 24), (2026, 'M', 35238, 6837.52, 32), (2026, 'M', 44313, 9741.52, 35), (2026, 'M', 65667, 17215.42, 37);


-- Social Security, Medicare and federal unemployment (FUTA, net of the state credit) rates in
-- percent, their yearly wage limits, and the amount one withholding allowance takes off the wage
-- of each pay period (the annual 4300 divided by the periods of the year).
CREATE TABLE FederalTaxRates (
    Year INT NOT NULL PRIMARY KEY,
    SSRate REAL DEFAULT 0,
    SSIncomeLimit CURRENCY DEFAULT 0,
    MedicareRate REAL DEFAULT 0,
    FUTARate REAL DEFAULT 0,
    FUTAWageLimit CURRENCY DEFAULT 0,
    AllowanceDaily CURRENCY DEFAULT 0,
    AllowanceWeekly CURRENCY DEFAULT 0,
    AllowanceBiweekly CURRENCY DEFAULT 0,
    AllowanceSemimonthly CURRENCY DEFAULT 0,
    AllowanceMonthly CURRENCY DEFAULT 0
);
INSERT INTO FederalTaxRates VALUES (2026, 6.2, 184500, 1.45, 0.6, 7000, 16.54, 82.69, 165.38, 179.17, 358.33);

-- State income tax withholding on the annual wage, by the state marital status or letter the
-- employee form stores: the wage less the standard deduction (with any personal exemption),
-- Allowance for each state allowance, AllowanceAdditional for each additional allowance, and the
-- period's federal tax where FedTaxDeductible, is taxed by the brackets below; AllowanceCredit for
-- each state allowance comes off the tax. States with a percent of the federal tax (VT) or no
-- income tax (FL) need no rows. Latest published figures, carried over to 2026.
CREATE TABLE StateIncomeTaxSettings (
    Year INT NOT NULL,
    StateAbbr TEXT COLLATE NOCASE NOT NULL,
    MaritalStatusState TEXT COLLATE NOCASE NOT NULL,
    StdDeduction CURRENCY DEFAULT 0,
    Allowance CURRENCY DEFAULT 0,
    AllowanceAdditional CURRENCY DEFAULT 0,
    AllowanceCredit CURRENCY DEFAULT 0,
    FedTaxDeductible BOOLEAN NOT NULL DEFAULT 0,
    PRIMARY KEY (Year, StateAbbr, MaritalStatusState)
);
INSERT INTO StateIncomeTaxSettings VALUES
    (2026, 'AL', 'O', 2500, 500, 0, 0, 1), (2026, 'AL', 'S', 4000, 500, 0, 0, 1), (2026, 'AL', 'H', 5500, 500, 0, 0, 1),
    (2026, 'AL', 'M', 4000, 500, 0, 0, 1), (2026, 'AL', 'J', 8000, 500, 0, 0, 1),
    (2026, 'CA', 'S', 5706, 0, 1000, 158.40, 0), (2026, 'CA', 'B', 5706, 0, 1000, 158.40, 0),
    (2026, 'CA', 'M', 11412, 0, 1000, 158.40, 0), (2026, 'CA', 'H', 11412, 0, 1000, 158.40, 0),
    (2026, 'CT', 'A', 12000, 0, 0, 0, 0), (2026, 'CT', 'B', 19000, 0, 0, 0, 0), (2026, 'CT', 'C', 24000, 0, 0, 0, 0),
    (2026, 'CT', 'D', 0, 0, 0, 0, 0), (2026, 'CT', 'E', 0, 0, 0, 0, 0), (2026, 'CT', 'F', 15000, 0, 0, 0, 0),
    (2026, 'MD', 'S', 3350, 3200, 0, 0, 0), (2026, 'MD', 'M', 6700, 3200, 0, 0, 0), (2026, 'MD', 'H', 6700, 3200, 0, 0, 0),
    (2026, 'NJ', 'A', 0, 1000, 0, 0, 0), (2026, 'NJ', 'B', 0, 1000, 0, 0, 0), (2026, 'NJ', 'C', 0, 1000, 0, 0, 0),
    (2026, 'NJ', 'D', 0, 1000, 0, 0, 0), (2026, 'NJ', 'E', 0, 1000, 0, 0, 0);

-- The annual brackets: BaseTax plus Pct percent of the taxable wage over WageOver.
CREATE TABLE StateIncomeTaxRates (
    Year INT NOT NULL,
    StateAbbr TEXT COLLATE NOCASE NOT NULL,
    MaritalStatusState TEXT COLLATE NOCASE NOT NULL,
    WageOver CURRENCY NOT NULL,
    BaseTax CURRENCY DEFAULT 0,
    Pct REAL DEFAULT 0,
    PRIMARY KEY (Year, StateAbbr, MaritalStatusState, WageOver)
);
INSERT INTO StateIncomeTaxRates VALUES
    (2026, 'AL', 'O', 0, 0, 2), (2026, 'AL', 'O', 500, 10, 4), (2026, 'AL', 'O', 3000, 110, 5),
    (2026, 'AL', 'S', 0, 0, 2), (2026, 'AL', 'S', 500, 10, 4), (2026, 'AL', 'S', 3000, 110, 5),
    (2026, 'AL', 'H', 0, 0, 2), (2026, 'AL', 'H', 500, 10, 4), (2026, 'AL', 'H', 3000, 110, 5),
    (2026, 'AL', 'M', 0, 0, 2), (2026, 'AL', 'M', 500, 10, 4), (2026, 'AL', 'M', 3000, 110, 5),
    (2026, 'AL', 'J', 0, 0, 2), (2026, 'AL', 'J', 1000, 20, 4), (2026, 'AL', 'J', 6000, 220, 5),
    (2026, 'CA', 'S', 0, 0, 1.1), (2026, 'CA', 'S', 11079, 121.87, 2.2), (2026, 'CA', 'S', 26264, 455.94, 4.4), (2026, 'CA', 'S', 41452, 1124.21, 6.6),
    (2026, 'CA', 'S', 57542, 2186.15, 8.8), (2026, 'CA', 'S', 72724, 3522.17, 10.23), (2026, 'CA', 'S', 371479, 34084.80, 11.33), (2026, 'CA', 'S', 445771, 42502.09, 12.43),
    (2026, 'CA', 'S', 742953, 79441.81, 13.53), (2026, 'CA', 'S', 1000000, 114220.27, 14.63),
    (2026, 'CA', 'B', 0, 0, 1.1), (2026, 'CA', 'B', 11079, 121.87, 2.2), (2026, 'CA', 'B', 26264, 455.94, 4.4), (2026, 'CA', 'B', 41452, 1124.21, 6.6),
    (2026, 'CA', 'B', 57542, 2186.15, 8.8), (2026, 'CA', 'B', 72724, 3522.17, 10.23), (2026, 'CA', 'B', 371479, 34084.80, 11.33), (2026, 'CA', 'B', 445771, 42502.09, 12.43),
    (2026, 'CA', 'B', 742953, 79441.81, 13.53), (2026, 'CA', 'B', 1000000, 114220.27, 14.63),
    (2026, 'CA', 'M', 0, 0, 1.1), (2026, 'CA', 'M', 22158, 243.74, 2.2), (2026, 'CA', 'M', 52528, 911.88, 4.4), (2026, 'CA', 'M', 82904, 2248.42, 6.6),
    (2026, 'CA', 'M', 115084, 4372.30, 8.8), (2026, 'CA', 'M', 145448, 7044.33, 10.23), (2026, 'CA', 'M', 742958, 68169.61, 11.33), (2026, 'CA', 'M', 891542, 85004.17, 12.43),
    (2026, 'CA', 'M', 1000000, 98485.50, 13.43), (2026, 'CA', 'M', 1485906, 163742.68, 14.63),
    (2026, 'CA', 'H', 0, 0, 1.1), (2026, 'CA', 'H', 22173, 243.90, 2.2), (2026, 'CA', 'H', 52530, 911.76, 4.4), (2026, 'CA', 'H', 67716, 1579.94, 6.6),
    (2026, 'CA', 'H', 83805, 2641.82, 8.8), (2026, 'CA', 'H', 98990, 3978.10, 10.23), (2026, 'CA', 'H', 505208, 45534.20, 11.33), (2026, 'CA', 'H', 606251, 56982.37, 12.43),
    (2026, 'CA', 'H', 1000000, 105925.37, 13.43), (2026, 'CA', 'H', 1010417, 107324.37, 14.63),
    (2026, 'CT', 'A', 0, 0, 2), (2026, 'CT', 'A', 10000, 200, 4.5), (2026, 'CT', 'A', 50000, 2000, 5.5), (2026, 'CT', 'A', 100000, 4750, 6),
    (2026, 'CT', 'A', 200000, 10750, 6.5), (2026, 'CT', 'A', 250000, 14000, 6.9), (2026, 'CT', 'A', 500000, 31250, 6.99),
    (2026, 'CT', 'F', 0, 0, 2), (2026, 'CT', 'F', 10000, 200, 4.5), (2026, 'CT', 'F', 50000, 2000, 5.5), (2026, 'CT', 'F', 100000, 4750, 6),
    (2026, 'CT', 'F', 200000, 10750, 6.5), (2026, 'CT', 'F', 250000, 14000, 6.9), (2026, 'CT', 'F', 500000, 31250, 6.99),
    (2026, 'CT', 'B', 0, 0, 2), (2026, 'CT', 'B', 16000, 320, 4.5), (2026, 'CT', 'B', 80000, 3200, 5.5), (2026, 'CT', 'B', 160000, 7600, 6),
    (2026, 'CT', 'B', 320000, 17200, 6.5), (2026, 'CT', 'B', 400000, 22400, 6.9), (2026, 'CT', 'B', 800000, 50000, 6.99),
    (2026, 'CT', 'C', 0, 0, 2), (2026, 'CT', 'C', 20000, 400, 4.5), (2026, 'CT', 'C', 100000, 4000, 5.5), (2026, 'CT', 'C', 200000, 9500, 6),
    (2026, 'CT', 'C', 400000, 21500, 6.5), (2026, 'CT', 'C', 500000, 28000, 6.9), (2026, 'CT', 'C', 1000000, 62500, 6.99),
    (2026, 'CT', 'D', 0, 0, 6.99),
    (2026, 'CT', 'E', 0, 0, 0),
    (2026, 'MD', 'S', 0, 0, 2), (2026, 'MD', 'S', 1000, 20, 3), (2026, 'MD', 'S', 2000, 50, 4), (2026, 'MD', 'S', 3000, 90, 4.75),
    (2026, 'MD', 'S', 100000, 4697.50, 5), (2026, 'MD', 'S', 125000, 5947.50, 5.25), (2026, 'MD', 'S', 150000, 7260, 5.5), (2026, 'MD', 'S', 250000, 12760, 5.75),
    (2026, 'MD', 'S', 500000, 27135, 6.25), (2026, 'MD', 'S', 1000000, 58385, 6.5),
    (2026, 'MD', 'M', 0, 0, 2), (2026, 'MD', 'M', 1000, 20, 3), (2026, 'MD', 'M', 2000, 50, 4), (2026, 'MD', 'M', 3000, 90, 4.75),
    (2026, 'MD', 'M', 150000, 7072.50, 5), (2026, 'MD', 'M', 175000, 8322.50, 5.25), (2026, 'MD', 'M', 225000, 10947.50, 5.5), (2026, 'MD', 'M', 300000, 15072.50, 5.75),
    (2026, 'MD', 'M', 600000, 32322.50, 6.25), (2026, 'MD', 'M', 1200000, 69822.50, 6.5),
    (2026, 'MD', 'H', 0, 0, 2), (2026, 'MD', 'H', 1000, 20, 3), (2026, 'MD', 'H', 2000, 50, 4), (2026, 'MD', 'H', 3000, 90, 4.75),
    (2026, 'MD', 'H', 150000, 7072.50, 5), (2026, 'MD', 'H', 175000, 8322.50, 5.25), (2026, 'MD', 'H', 225000, 10947.50, 5.5), (2026, 'MD', 'H', 300000, 15072.50, 5.75),
    (2026, 'MD', 'H', 600000, 32322.50, 6.25), (2026, 'MD', 'H', 1200000, 69822.50, 6.5),
    (2026, 'NJ', 'A', 0, 0, 1.5), (2026, 'NJ', 'A', 20000, 300, 2), (2026, 'NJ', 'A', 35000, 600, 3.9), (2026, 'NJ', 'A', 40000, 795, 6.1),
    (2026, 'NJ', 'A', 75000, 2930, 7), (2026, 'NJ', 'A', 500000, 32680, 9.9), (2026, 'NJ', 'A', 1000000, 82180, 11.8),
    (2026, 'NJ', 'B', 0, 0, 1.5), (2026, 'NJ', 'B', 20000, 300, 2), (2026, 'NJ', 'B', 50000, 900, 2.7), (2026, 'NJ', 'B', 70000, 1440, 3.9),
    (2026, 'NJ', 'B', 80000, 1830, 6.1), (2026, 'NJ', 'B', 150000, 6100, 7), (2026, 'NJ', 'B', 500000, 30600, 9.9), (2026, 'NJ', 'B', 1000000, 80100, 11.8),
    (2026, 'NJ', 'C', 0, 0, 1.5), (2026, 'NJ', 'C', 20000, 300, 2.3), (2026, 'NJ', 'C', 40000, 760, 2.8), (2026, 'NJ', 'C', 50000, 1040, 3.5),
    (2026, 'NJ', 'C', 60000, 1390, 5.6), (2026, 'NJ', 'C', 150000, 6430, 6.6), (2026, 'NJ', 'C', 500000, 29530, 9.9), (2026, 'NJ', 'C', 1000000, 79030, 11.8),
    (2026, 'NJ', 'D', 0, 0, 1.5), (2026, 'NJ', 'D', 20000, 300, 2.7), (2026, 'NJ', 'D', 40000, 840, 3.4), (2026, 'NJ', 'D', 50000, 1180, 4.3),
    (2026, 'NJ', 'D', 60000, 1610, 5.6), (2026, 'NJ', 'D', 150000, 6650, 6.5), (2026, 'NJ', 'D', 500000, 29400, 9.9), (2026, 'NJ', 'D', 1000000, 78900, 11.8),
    (2026, 'NJ', 'E', 0, 0, 1.5), (2026, 'NJ', 'E', 20000, 300, 2), (2026, 'NJ', 'E', 35000, 600, 5.8), (2026, 'NJ', 'E', 100000, 4370, 6.5),
    (2026, 'NJ', 'E', 500000, 30370, 9.9), (2026, 'NJ', 'E', 1000000, 79870, 11.8);

-- County tax in percent of the state taxable wage, by the CountyCode of StateWithholding<state>;
-- the employee's ResidentStatusState chooses the rate (N: non-resident).
CREATE TABLE CountyTaxRates (
    Year INT NOT NULL,
    StateAbbr TEXT COLLATE NOCASE NOT NULL,
    CountyCode TEXT COLLATE NOCASE NOT NULL,
    ResidentRate REAL DEFAULT 0,
    NonResidentRate REAL DEFAULT 0,
    PRIMARY KEY (Year, StateAbbr, CountyCode)
);
INSERT INTO CountyTaxRates VALUES
    (2026, 'MD', 'AA', 2.81, 2.25), (2026, 'MD', 'BC', 3.20, 2.25), (2026, 'MD', 'MO', 3.20, 2.25), (2026, 'MD', 'PG', 3.20, 2.25);
