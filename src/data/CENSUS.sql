-- Census geography for the edits and reports (a small made-up data set in the real shape): states,
-- counties, MSA/MDs, tracts with their income level and HUD median family incomes. The build makes
-- data/CENSUS.sdf from this script. MSA 00000 = county outside any MSA/MD, tract 9999.99 = tract NA,
-- HUD MSA 99999 = non-MSA part of the state. Income_Code: 1 low, 2 moderate, 3 middle, 4 upper, 0 unknown.
CREATE TABLE State (State_Code TEXT, State_Name TEXT);
CREATE TABLE MSA (MSA_Code TEXT, MSA_Name TEXT);
CREATE TABLE County (State_Code TEXT, County_Code TEXT, County_Name TEXT);
CREATE TABLE StateCountyMSANames (State_Code TEXT, County_Code TEXT, MSA_Code TEXT, State_Name TEXT, County_Name TEXT, MSA_Name TEXT);
CREATE TABLE Census (State_Code TEXT, County_Code TEXT, MSA_Code TEXT, Tract_Code TEXT, Income_Code TEXT);
CREATE TABLE HUD (MSA_Code TEXT, State_Code TEXT, MedianFamilyIncome INTEGER);

INSERT INTO State VALUES ('24', 'Maryland'), ('51', 'Virginia');
INSERT INTO MSA VALUES ('12580', 'Baltimore-Columbia-Towson, MD'), ('40060', 'Richmond, VA'),
  ('47894', 'Washington-Arlington-Alexandria, DC-VA-MD-WV');
INSERT INTO StateCountyMSANames VALUES
  ('24', '003', '12580', 'Maryland', 'Anne Arundel County', 'Baltimore-Columbia-Towson, MD'),
  ('24', '005', '12580', 'Maryland', 'Baltimore County', 'Baltimore-Columbia-Towson, MD'),
  ('24', '510', '12580', 'Maryland', 'Baltimore city', 'Baltimore-Columbia-Towson, MD'),
  ('24', '011', '00000', 'Maryland', 'Caroline County', ''),
  ('51', '013', '47894', 'Virginia', 'Arlington County', 'Washington-Arlington-Alexandria, DC-VA-MD-WV'),
  ('51', '059', '47894', 'Virginia', 'Fairfax County', 'Washington-Arlington-Alexandria, DC-VA-MD-WV'),
  ('51', '087', '40060', 'Virginia', 'Henrico County', 'Richmond, VA'),
  ('51', '760', '40060', 'Virginia', 'Richmond city', 'Richmond, VA'),
  ('51', '027', '00000', 'Virginia', 'Buchanan County', '');
INSERT INTO County SELECT State_Code, County_Code, County_Name FROM StateCountyMSANames;
INSERT INTO Census VALUES
  ('24', '003', '12580', '7022.00', '3'), ('24', '003', '12580', '7060.02', '4'), ('24', '003', '12580', '7512.00', '2'),
  ('24', '005', '12580', '4001.00', '4'), ('24', '005', '12580', '4012.01', '3'), ('24', '005', '12580', '4209.00', '2'),
  ('24', '510', '12580', '0101.00', '2'), ('24', '510', '12580', '0803.02', '1'), ('24', '510', '12580', '2711.01', '4'),
  ('24', '011', '00000', '9551.00', '2'), ('24', '011', '00000', '9553.00', '3'), ('24', '011', '00000', '9999.99', '0'),
  ('51', '013', '47894', '1001.00', '4'), ('51', '013', '47894', '1034.00', '3'), ('51', '013', '47894', '1017.01', '2'),
  ('51', '059', '47894', '4154.01', '4'), ('51', '059', '47894', '4216.00', '3'), ('51', '059', '47894', '4526.00', '1'),
  ('51', '087', '40060', '2001.04', '3'), ('51', '087', '40060', '2010.02', '2'),
  ('51', '760', '40060', '0205.00', '1'), ('51', '760', '40060', '0402.00', '2'), ('51', '760', '40060', '0706.00', '4'),
  ('51', '027', '00000', '9601.00', '1'), ('51', '027', '00000', '9603.00', '2'), ('51', '027', '00000', '9999.99', '0');
INSERT INTO HUD VALUES ('12580', '24', 118200), ('99999', '24', 86400), ('40060', '51', 104300),
  ('47894', '51', 152100), ('99999', '51', 71900);
