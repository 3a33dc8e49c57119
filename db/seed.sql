-- The hospital's data the post-dialysis assessment page needs and cannot create.

insert into users (us_code, usc_name) values
    ('U001', 'Asha Nair'),
    ('U002', 'Ravi Menon');

-- U001 may enter dialysis data but not edit a closed visit; U002 may.
insert into user_rights (us_code, module_code, cmenu_uniqueid) values
    ('U001', 'DL', 'ALLOW_DIALYSIS_ENTRY'),
    ('U002', 'DL', 'ALLOW_DIALYSIS_ENTRY'),
    ('U002', 'DL', 'ALLOW_DIALYSIS_ENTRY_EDIT');

insert into hospital_settings (default_unit_of_temp) values ('C');

insert into vitals_ranges (visit_type, temp_norm_min, temp_norm_max, pulse_norm_min, pulse_norm_max,
                           weight_min, weight_max, resp_norm_min, resp_norm_max,
                           sbp_norm_min, sbp_norm_max, dbp_norm_min, dbp_norm_max) values
    ('OP', 36.1, 37.5, 60, 100, 30, 150, 12, 20, 90, 140, 60, 90);

insert into staff (st_code, stc_desc) values
    ('ST01', 'Priya Thomas'),
    ('ST02', 'Suresh Kumar'),
    ('ST03', 'Meera Pillai'),
    ('ST04', 'Anil Joseph');

insert into doctors (do_code, doc_name) values
    ('DO01', 'Dr. Rajesh Varma'),
    ('DO02', 'Dr. Lakshmi Iyer'),
    ('DO03', 'Dr. Thomas Mathew');

insert into items (itc_code, itc_desc) values
    ('IT001', 'Heparin 5000 IU Injection'),
    ('IT002', 'Erythropoietin 4000 IU Injection'),
    ('IT003', 'Iron Sucrose 100 mg Injection'),
    ('IT004', 'Paracetamol 500 mg Tablet'),
    ('IT005', 'Calcium Gluconate 10% Injection');

insert into dialyser_brands (db_code, dbc_desc) values
    ('DB01', 'Fresenius'),
    ('DB02', 'Nipro'),
    ('DB03', 'B. Braun');

insert into dialyser_types (dt_code, dtc_desc) values
    ('DT01', 'Low Flux'),
    ('DT02', 'High Flux');

insert into dialysis_sessions (ds_code, dsc_desc) values
    ('DS01', 'Morning'),
    ('DS02', 'Afternoon'),
    ('DS03', 'Evening');

insert into patients (pt_no, ptc_name) values ('P0001', 'Joseph Kurian');

insert into dialysis_prescriptions (dp_slno, pt_no, dpd_date, dpn_obprewgt) values
    (1, 'P0001', current_date - 30, 72.5);

-- 1000: closed, a week ago, with its assessment, a medicine given and two dialysers;
--       its next schedule is today's visit.
-- 1001: today, started two hours ago, not ended, nothing saved yet.
insert into dialysis_visits (dv_slno, pt_no, dp_slno, dvd_date, ds_code, dvc_status, dvc_finyear, us_code,
                             dvd_starttime, dvc_startstaffcode, dvd_endtime, dvc_endstaffcode, dvd_nextschdate) values
    (1000, 'P0001', 1, current_date - 7, 'DS01', 'C', '0001', 'U001',
     current_date - 7 + time '08:00', 'ST01', current_date - 7 + time '12:10', 'ST02', current_date),
    (1001, 'P0001', 1, current_date, 'DS01', 'N', '0001', 'U001',
     date_trunc('minute', localtimestamp) - interval '2 hours', 'ST01', null, null, null);

insert into hd_post_assessments (dv_slno, hpn_ldprewgt, hpn_ldpostwgt, hpn_ldsbp, hpn_lddbp, hpn_sisbp, hpn_sidbp,
                                 hpn_stsbp, hpn_stdbp, hpn_temprature, hpn_pulse, hpn_respiration, hpc_finalstatus,
                                 hpc_nursingnotes, hpc_uftaken, hpc_avcannulatedby, hpc_dzreprocessedby, hpc_bleedfluidloss,
                                 hpn_heparinqty, hpn_epo, hpn_iron, hpc_transfusiondetails, hpc_urineoutputdetails,
                                 hpc_avfneedleremovedby, hpc_catheterdressingby, do_code, hpn_preurea, hpn_posturea, hpn_urr) values
    (1000, 70.2, 2.3, 130, 80, 128, 78, 126, 82, 36.8, 78, 16, 'CGH',
     'Tolerated dialysis well, no cramps.', '2.3 L', 'Priya Thomas', 'Suresh Kumar', 'NIL',
     5000, 4000, 100, '', 'About 200 ml a day',
     'ST02', 'ST03', 'DO01', 120, 40, 66.67);

insert into dialysis_medications (dmn_slno, dv_slno, itc_code, dmc_remarks, dmc_medgiven, dmd_medgiventime, dmc_usercode) values
    (1, 1000, 'IT001', 'Before start', 'Y', current_date - 7 + time '08:05', 'U001');

insert into dialyser_usages (du_slno, dv_slno, pt_no, dud_date, dt_code, db_code, duc_dialyserid,
                             dun_bloodtubings, dun_fbv, dun_volpercentage, us_code) values
    (1, 1000, 'P0001', current_date - 7 + time '07:50', 'DT02', 'DB01', 'FX80-0012', 1, 95, 98, 'U001'),
    (2, 1000, 'P0001', current_date - 7 + time '07:55', 'DT01', 'DB02', 'NP-2231', 1, 88, 92, 'U001');

-- New rows get keys after the seeded ones.
select setval(pg_get_serial_sequence('dialysis_prescriptions', 'dp_slno'), (select max(dp_slno) from dialysis_prescriptions));
select setval(pg_get_serial_sequence('dialysis_visits', 'dv_slno'), (select max(dv_slno) from dialysis_visits));
select setval(pg_get_serial_sequence('dialysis_medications', 'dmn_slno'), (select max(dmn_slno) from dialysis_medications));
select setval(pg_get_serial_sequence('dialyser_usages', 'du_slno'), (select max(du_slno) from dialyser_usages));
