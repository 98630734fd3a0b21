-- SAMPLE DATA, a stand-in for the masters that other modules of the hospital system keep
-- (hospital, reference hospitals, doctors and the default doctor, salutations, procedures and rates,
-- registered patients) and for one earlier bill; loaded after src/App_Data/schema.sql for running and trying.
INSERT INTO HOSPITAL VALUES ('H01', 'CITY LAB HOSPITAL', 2);
INSERT INTO REFERENCE_HOSPITAL VALUES ('RH01', 'GREEN VALLEY CLINIC'), ('RH02', 'LAKESIDE MEDICAL CENTRE');
INSERT INTO DOCTOR (DO_CODE, DOC_NAME, DOC_ALIAS, RH_CODE) VALUES
    (1, 'LAB DEFAULT DOCTOR', 'LAB', NULL), (2, 'DR ANITA MENON', 'AM', 'RH01'), (3, 'DR RAVI KUMAR', 'RK', 'RH01'),
    (4, 'DR SARAH JOHN', 'SJ', 'RH02');
INSERT INTO SETTINGS VALUES ('DefaultDoctor', '1');
INSERT INTO SALUTATION VALUES ('1', 'MR'), ('2', 'MRS'), ('3', 'MS');
INSERT INTO LAB_PROCEDURE VALUES ('P001', 'COMPLETE BLOOD COUNT', 'CBC', '85025'), ('P002', 'BLOOD GLUCOSE FASTING', 'FBS', '82947'),
    ('P003', 'LIPID PROFILE', 'LIPID', '80061'), ('P004', 'LIVER FUNCTION TEST', 'LFT', '80076'),
    ('P005', 'THYROID STIMULATING HORMONE', 'TSH', '84443'), ('P006', 'URINE ROUTINE', 'URINE', '81001');
INSERT INTO PROCEDURE_RATE VALUES ('P001', 'H01', 250), ('P002', 'H01', 80), ('P003', 'H01', 450), ('P004', 'H01', 500),
    ('P005', 'H01', 350), ('P006', 'H01', 120);
INSERT INTO PATIENT VALUES
    ('OP1001', 'H01', '1', 'JOHN MATHEW', '12 MG ROAD', 'KOCHI', '9847012345', 'M', 'john.mathew@example.com', '1980-05-14', 'INDIAN', 0),
    ('OP1002', 'H01', '2', 'MARY THOMAS', '4 BEACH LANE', 'ALAPPUZHA', '9847054321', 'F', 'mary.thomas@example.com', '1992-11-02', 'INDIAN', 0),
    ('OP1003', 'H01', '1', 'GEORGE VARGHESE', '7 HILL VIEW', 'MUNNAR', '9847098765', 'M', '', '1941-01-20', 'INDIAN', 1),
    ('OP1004', 'H01', '3', 'ANNA JOSEPH', '21 CHURCH STREET', 'KOTTAYAM', '9847011223', 'F', '', '2001-07-09', 'INDIAN', 0);
INSERT INTO BILL (PRSLNO, PT_NO, MH_CODE, RH_CODE, RFDO_CODE, DO_CODE, US_CODE, MODULE, PRIORITY, REMARKS, BILL_DATE) VALUES
    (1, 'OP1002', 'H01', 'RH01', 3, '1', 'U01', 'LP', 'L', '', '2026-11-30');
INSERT INTO BILL_LINE VALUES (1, 1, 'P003', 1, 450);
