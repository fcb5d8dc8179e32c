-- The OP diagnosis log's tables, one for each prefix the page reads; loaded by start.sh.
CREATE TABLE IF NOT EXISTS ptc_patients (
    pt_no varchar(10) PRIMARY KEY,
    ptc_ptname varchar(60) NOT NULL,
    ptc_sex char(1) NOT NULL CHECK (ptc_sex IN ('M', 'F')),
    ptc_dob date NOT NULL
);

CREATE TABLE IF NOT EXISTS icc_icd_codes (
    icd_code varchar(10) PRIMARY KEY,
    icc_desc varchar(250) NOT NULL
);

CREATE TABLE IF NOT EXISTS usc_users (
    usc_code varchar(10) PRIMARY KEY,
    usc_name varchar(60) NOT NULL
);

-- odn_primary '1' is the principal diagnosis, odn_report '1' a provisional one;
-- edt_date stays 8000-01-01 23:59:59 until the entry is edited.
CREATE TABLE IF NOT EXISTS odn_op_diagnoses (
    odn_slno serial PRIMARY KEY,
    pt_no varchar(10) NOT NULL REFERENCES ptc_patients,
    icd_code varchar(10) NOT NULL REFERENCES icc_icd_codes,
    odn_primary char(1) NOT NULL,
    odn_report char(1) NOT NULL,
    ent_date timestamp NOT NULL DEFAULT localtimestamp(0),
    edt_date timestamp NOT NULL DEFAULT '8000-01-01 23:59:59',
    usc_code varchar(10) NOT NULL REFERENCES usc_users
);
