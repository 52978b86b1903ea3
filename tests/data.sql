-- Test data: two hospitals' settings, three bills, the lists, antibiotics, a technician and rights.
truncate micro_result_antibiotic, micro_result_organism, micro_result, test_result, bill_master, multihosp_parameter,
    lab_test, common_remarks, micro_agent, antibiotic_organism, antibiotic, lab_technician, user_menu, mandatory_field;

insert into multihosp_parameter values ('H1', '2', 'Y'), ('H2', '1', 'N');

insert into bill_master values
    ('BB100', 'BM-100', 'H1', 'P-100', 'Asha Menon', 'F', 'Female', '34', '2', '5', 'D1', 'Dr. Rao', 'H1', 'Mes City Hospital', 'OP', 'Outpatient', 'General Medicine', 'Microbiology'),
    ('BB200', 'BM-200', 'H1', 'P-200', 'Ravi Kumar', 'M', 'Male', null, null, null, null, null, 'H1', 'Mes City Hospital', 'IP', 'Ward 3', 'Surgery', 'Microbiology'),
    ('BB300', 'BM-300', 'H1', 'P-300', 'Noor Ali', 'F', 'Female', '8', '0', '0', null, null, 'H1', 'Mes City Hospital', 'OP', 'Outpatient', 'Paediatrics', 'Microbiology');

insert into test_result (bmc_slno, bmc_cnt, pd_code, tsc_pdcodesub, pdc_testreptype, pg_code, lb_code, sampleno, worklistno, tsc_printed, tsc_resulthideparam, tsc_resultentered) values
    ('BB100', '1', 'MICRO', 'URC', 'M', 'PG7', 'LB1', 'S-100', 'W-100', 'N', 'N', 'N'),
    ('BB100', '1', 'MICRO', 'BLC', 'M', 'PG7', 'LB1', 'S-101', 'W-101', 'B', 'N', 'N'),
    ('BB100', '1', 'HAEM', 'CBC', 'N', 'PG1', 'LB2', 'S-102', 'W-102', 'N', 'N', 'N'),
    ('BB100', '1', 'BIO', 'GLU', 'N', 'PG2', 'LB3', 'S-103', 'W-103', 'N', 'N', 'Y'),
    ('BB200', '1', 'MICRO', 'URC', 'M', 'PG7', 'LB1', 'S-200', 'W-200', 'N', 'Y', 'Y'),
    ('BB200', '1', 'BIO', 'GLU', 'N', 'PG2', 'LB3', 'S-201', 'W-201', 'N', 'N', 'Y'),
    ('BB300', '1', 'MICRO', 'URC', 'M', 'PG7', 'LB1', 'S-300', 'W-300', 'N', 'N', 'N');

insert into lab_test values ('URC', 'SP1', 'Urine', 'IN1', 'Culture and sensitivity'), ('BLC', 'SP2', 'Blood', null, null);

insert into common_remarks values ('CR1', 'No growth after 48 hours of incubation.'), ('CR2', 'Repeat sample advised.');

insert into micro_agent values
    ('FS1', 'FS', 'Auramine positive'), ('SS1', 'SS', 'India ink negative'), ('ZN1', 'ZN', 'AFB not seen'),
    ('GD1', 'GD', '1+'), ('GD2', 'GD', '2+'), ('MY1', 'MY', 'Motile'), ('PC1', 'PC', '5-10 /hpf'),
    ('EC1', 'EC', 'Occasional'), ('GS1', 'GS', 'Gram negative bacilli'), ('GS2', 'GS', 'Gram positive cocci'),
    ('BL1', 'BL', 'Positive'), ('BL2', 'BL', 'Negative'), ('EB1', 'EB', 'Positive'), ('PT1', 'PT', 'Yes'),
    ('VR1', 'VR', 'Detected'), ('CA1', 'CA', 'Detected'), ('AC1', 'AC', 'Detected'), ('MR1', 'MR', 'MRSA'),
    ('ME1', 'ME', 'Detected'), ('IC1', 'IC', 'Positive');

insert into antibiotic values
    ('AMK', 'Amikacin', 'AK', '2', '16', 'U1'), ('CIP', 'Ciprofloxacin', 'CIP', '0.25', '1', 'U1'), ('VAN', 'Vancomycin', 'VA', '1', '4', 'U1');
insert into antibiotic_organism values
    ('E. coli', 'AMK', '<=16', '32', '>=64'), ('E. coli', 'CIP', '<=1', '2', '>=4'), ('S. aureus', 'VAN', '<=2', '4-8', '>=16');

insert into lab_technician values ('LT1', 'Meera Nair', 'U1');

insert into user_menu values
    ('H1', 'U1', 'LR', 'ALLOW_LABTECH_CHANGE'), ('H1', 'U1', 'LR', 'PROVI_RESULTMARK_INENTRY'),
    ('H1', 'U1', 'LR', 'DIRCT_APRO_MICROBIO_ENTRY'), ('H1', 'U1', 'LR', 'ALLOW_TO_VIEW_HIDDEN_RESU'),
    ('H1', 'U2', 'LR', 'VIEW_RESULT');

insert into mandatory_field values ('LR', 'MICROBOLOGY RESULT ENTRY', 'ORG_GROWTH');
