-- The empty submission: every submission file starts as a copy of data/template.sdf, made from this
-- script by the build. Column order matters: inserts without a column list and INSERT ... SELECT *
-- copies between a table and its Temp twin bind by position.
CREATE TABLE Transmittal (AgcyCode TEXT, RespID TEXT, ActvYear TEXT, TaxID TEXT, RespName TEXT, RespStreet TEXT,
  City TEXT, State TEXT, PostalCode TEXT, ContactName TEXT, ContactPhone TEXT, FaxNumber TEXT, ContactEmail TEXT,
  SyntaxEditCodes TEXT, QualityEditCodes TEXT, ValidityEditCodes TEXT, Status TEXT);
CREATE TABLE Loan (TypeCode TEXT, LnEntryNumber INTEGER, LoanNumber TEXT, LoanAmount TEXT, ActionType TEXT, ActionDate TEXT,
  MSA_Code TEXT, State_Code TEXT, County_Code TEXT, Tract_Code TEXT, RevenueCode TEXT, IncomeAmt TEXT, AffiliateCode TEXT,
  SyntaxEditCodes TEXT, QualityEditCodes TEXT, ValidityEditCodes TEXT, Status TEXT);
CREATE TABLE TempLoan AS SELECT * FROM Loan;
CREATE TABLE CommDevLoan (LoanType TEXT, LoanCnt TEXT, LoanAmt TEXT, AffLoanCnt TEXT, AffLoanAmt TEXT, OrigCnt TEXT, OrigAmt TEXT,
  PurcCnt TEXT, PurcAmt TEXT, AffOrigCnt TEXT, AffOrigAmt TEXT, AffPurcCnt TEXT, AffPurcAmt TEXT,
  SyntaxEditCodes TEXT, QualityEditCodes TEXT, ValidityEditCodes TEXT, Status TEXT);
CREATE TABLE TempCommDevLoan AS SELECT * FROM CommDevLoan;
CREATE TABLE AssessmentArea (AsmtNumber TEXT, Status TEXT, Description TEXT, MilitaryCode TEXT, DisplayNames INTEGER, ValidityEditCodes TEXT);
CREATE TABLE TempAssessmentArea AS SELECT * FROM AssessmentArea;
CREATE TABLE AssessmentGeographies (AsmtNumber TEXT, Number TEXT, IECode TEXT, StateCode TEXT, CountyCode TEXT, CensusCode TEXT,
  MSACode TEXT, ValidityEditCodes TEXT);
CREATE TABLE TempAssessmentGeographies AS SELECT * FROM AssessmentGeographies;
