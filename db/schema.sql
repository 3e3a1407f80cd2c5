-- Old Registration: the tables the screen reads and writes, and a few master rows.

CREATE TABLE scheme (sc_code text, scc_desc text);
CREATE TABLE patienttype (pt_code text, ptc_desc text, sc_code text);
CREATE TABLE salutation (sa_code text, sa_alias text, sac_sex char(1)); -- sex M, F, T or O

CREATE TABLE patient (
    pt_no text UNIQUE, ptd_date timestamp, pt_code text, ptc_type text, sa_code text, ptc_ptname text,
    ptc_loadd1 text, ptc_loadd2 text, ptc_loadd3 text, rg_code text, ptc_sex text, ptd_dob date,
    ptn_yearage integer, ptn_monthage integer, ptn_dayage integer, re_code text, oc_code text, rl_code text,
    ptc_relation text, ptc_filetype text, ptd_renw timestamp, ptc_ent text, us_code text, ct_code text,
    ptc_kioskview text, ptc_lopin text, ptc_lophone text, ptc_pradd1 text, ptc_pradd2 text, ptc_pradd3 text,
    or_code text, ptc_prpin text, ptc_prphone text, ptc_email text, ptc_mobile text, ms_code text,
    mhcode text, cu_code text, sc_code text);

CREATE TABLE visit (
    pt_no text, vsc_slno text, do_code text, atn_visits integer, vsd_date date, atc_ent text, vsc_mhcode text);

INSERT INTO scheme VALUES ('GEN', 'General'), ('STF', 'Staff'), ('INS', 'Insurance');
INSERT INTO patienttype VALUES ('01', 'General', 'GEN'), ('02', 'Staff', 'STF'), ('03', 'Insured', 'INS');
INSERT INTO salutation VALUES ('01', 'Mr', 'M'), ('02', 'Mrs', 'F'), ('03', 'Ms', 'F'), ('04', 'Mx', 'T'), ('05', 'Dr', 'O');

-- The masters that the screen's lookups offer: type is region, relation, occupation, religion,
-- organisation, maritalstatus, customer or doctor.
CREATE TABLE master (type text, code text, name text);
INSERT INTO master VALUES
    ('region', 'R01', 'North'), ('region', 'R02', 'South'), ('region', 'R03', 'East'), ('region', 'R04', 'West'),
    ('relation', 'RE1', 'Father'), ('relation', 'RE2', 'Mother'), ('relation', 'RE3', 'Husband'), ('relation', 'RE4', 'Wife'),
    ('occupation', 'OC1', 'Teacher'), ('occupation', 'OC2', 'Farmer'), ('occupation', 'OC3', 'Engineer'),
    ('religion', 'RL1', 'Hindu'), ('religion', 'RL2', 'Christian'), ('religion', 'RL3', 'Muslim'),
    ('organisation', 'OR1', 'Government'), ('organisation', 'OR2', 'Private'),
    ('maritalstatus', 'MS1', 'Married'), ('maritalstatus', 'MS2', 'Single'),
    ('customer', 'CU1', 'City Insurance'), ('customer', 'CU2', 'Metro Health'),
    ('doctor', 'DO1', 'Dr Anand'), ('doctor', 'DO2', 'Dr Bindu'), ('doctor', 'DO3', 'Dr Chacko');
