-- The tables that the microbiology result entry screen reads and writes (PostgreSQL).

-- Per hospital: MIC type format ("2" names the middle choice Intermediate Sensitive) and the MIC-method lock.
create table multihosp_parameter (
    ho_code text primary key,
    mhc_mictypeformat text,
    mhc_micronormalvalue text
);

-- A bill (BmcSlno) with its patient header.
create table bill_master (
    bmc_slno text primary key,
    bm_no text,
    ho_code text,
    patientno text,
    patientname text,
    patientsexcode text,
    patientsexname text,
    ptn_yearage text,
    ptn_monthage text,
    ptn_dayage text,
    doctorcode text,
    doctorname text,
    hospitalcode text,
    hospitalname text,
    locationtype text,
    locationname text,
    specialityname text,
    department text
);

-- The tests of a bill: test group (pd_code), test (tsc_pdcodesub) and their state.
create table test_result (
    bmc_slno text not null references bill_master,
    bmc_cnt text not null,
    pd_code text not null,
    tsc_pdcodesub text not null,
    pdc_testreptype text,
    pg_code text,
    lb_code text,
    sampleno text,
    worklistno text,
    tsc_printed text not null default 'N',
    tsc_resulthideparam text not null default 'N',
    tsc_resultentered text not null default 'N',
    tsc_cancelled text not null default 'N',
    tsc_completed text not null default 'N',
    primary key (bmc_slno, bmc_cnt, tsc_pdcodesub)
);

-- The default specimen and investigation of a test.
create table lab_test (
    tsc_pdcodesub text primary key,
    specimencode text,
    specimenname text,
    invgstcode text,
    invgstname text
);

create table common_remarks (
    cr_code text primary key,
    crc_desc text not null
);

-- The choices of the stain and marker lists; ma_type names the list (FS, SS, ZN, GD, MY, PC, EC, GS, BL, EB, PT, VR, CA, AC, MR, ME, IC).
create table micro_agent (
    ma_code text primary key,
    ma_type text not null,
    mac_desc text not null
);

create table antibiotic (
    an_code text primary key,
    anc_desc text not null,
    anc_alias text,
    anc_minim text,
    anc_minimum text,
    us_code text
);

-- The antibiotics tested on an organism, with their ranges.
create table antibiotic_organism (
    organism_code text not null,
    an_code text not null references antibiotic,
    aoc_sensrange text,
    aoc_moderange text,
    aoc_resirange text,
    primary key (organism_code, an_code)
);

-- The default lab technician of a user.
create table lab_technician (
    lt_code text primary key,
    ltc_desc text not null,
    us_code text
);

-- The rights of a user in a module.
create table user_menu (
    ho_code text not null,
    us_code text not null,
    module text not null,
    cmenu_uniqueid text not null
);

create table mandatory_field (
    module text not null,
    mdc_screen text not null,
    mdc_field text not null
);

-- A saved result: one column for each field of MicrobiologyResultMaster (testname holds the test code).
create table micro_result (
    billbookno text not null,
    billno text not null,
    testname text not null,
    testgroup text,
    usercode text,
    labno text,
    datetimeofreceipt text,
    specimen text,
    specimenval text,
    fluidtype text,
    fluidtypeval text,
    samplevolume text,
    anatomicalsite text,
    anatomicalsiteval text,
    investigation text,
    investigationval text,
    smearordeposit text,
    smearordepositval text,
    reportdatetime text,
    culture text,
    cultureval text,
    isolation text,
    isolationval text,
    fluorescent text,
    specialstain text,
    microscopy text,
    puscells text,
    epithelialcells text,
    gramstain text,
    ziehlneelsen text,
    grading text,
    commonremarks text,
    commoncomment text,
    doneby text,
    donebyval text,
    micmethod text,
    resultstatus text not null,
    hideresult text,
    primary key (billbookno, billno, testname)
);

-- Its organisms (slot 1 to 4): one column for each field of MicrobiologyResultOrganism.
create table micro_result_organism (
    billbookno text not null,
    billno text not null,
    testname text not null,
    slot integer not null,
    organismgroup text,
    organismgroupval text,
    organismname text,
    organismnameval text,
    growthcolonyml text,
    growthcolonymlval text,
    organismremarks text,
    organismremarksval text,
    betalactamase text,
    esbl text,
    probablecontaminant text,
    vre text,
    carbapenemase text,
    ampc text,
    methicillinresistance text,
    metallobetalactamase text,
    inducibleclindamycin text,
    primary key (billbookno, billno, testname, slot),
    foreign key (billbookno, billno, testname) references micro_result
);

-- The antibiotic rows of an organism, in entry order (seq).
create table micro_result_antibiotic (
    billbookno text not null,
    billno text not null,
    testname text not null,
    slot integer not null,
    seq integer not null,
    antibioticcode text,
    antibioticname text,
    micvalue text,
    sensitivity text,
    sensitiverange text,
    moderaterange text,
    resistantrange text,
    primary key (billbookno, billno, testname, slot, seq),
    foreign key (billbookno, billno, testname, slot) references micro_result_organism
);
