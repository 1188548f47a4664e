-- The care desk's store for the ER nurses' assessment. Patients, visits, doctors, nurses, users and
-- the settings come from other parts of the hospital system; the triage levels and the characters
-- of pain are the lists that the page needs.

CREATE TABLE IF NOT EXISTS patients (
    pt_no      text PRIMARY KEY,
    ptc_ptname text NOT NULL
);

CREATE TABLE IF NOT EXISTS visits (
    pt_no    text NOT NULL REFERENCES patients,
    vsc_slno text NOT NULL,
    vsd_date timestamp NOT NULL,
    do_code  text,
    opn_key  text,
    PRIMARY KEY (pt_no, vsc_slno)
);

CREATE TABLE IF NOT EXISTS doctors (
    do_code  text PRIMARY KEY,
    doc_name text NOT NULL,
    dt_code  text,
    modules  text[] NOT NULL DEFAULT '{CA}'
);

CREATE TABLE IF NOT EXISTS nurses (
    nr_slno text PRIMARY KEY,
    nr_name text NOT NULL
);

CREATE TABLE IF NOT EXISTS users (
    us_code text PRIMARY KEY,
    us_name text NOT NULL
);

CREATE TABLE IF NOT EXISTS caredesk_settings (
    ho_code               text PRIMARY KEY,
    painscale             text,
    block_assessment_edit boolean NOT NULL DEFAULT false
);

CREATE TABLE IF NOT EXISTS doctor_settings (
    do_code      text PRIMARY KEY,
    load_history text
);

CREATE TABLE IF NOT EXISTS triage_master (
    triage_default text PRIMARY KEY,
    triage_name    text NOT NULL,
    color          text NOT NULL,
    sort_order     integer NOT NULL
);

INSERT INTO triage_master VALUES
    ('I', 'Immediate', '#d9534f', 1),
    ('O', 'Observation', '#f0ad4e', 2),
    ('W', 'Wait', '#5cb85c', 3),
    ('D', 'Dismiss', '#5bc0de', 4),
    ('E', 'Expectant', '#333333', 5)
ON CONFLICT DO NOTHING;

CREATE TABLE IF NOT EXISTS pain_characters (
    nch_code integer PRIMARY KEY,
    nch_desc text NOT NULL
);

INSERT INTO pain_characters VALUES
    (1, 'Sharp'), (2, 'Dull'), (3, 'Burning'), (4, 'Throbbing'), (5, 'Stabbing'), (6, 'Cramping'), (7, 'Aching')
ON CONFLICT DO NOTHING;

CREATE TABLE IF NOT EXISTS nurse_assessment (
    na_slno              serial PRIMARY KEY,
    na_code              integer NOT NULL,
    na_type              text NOT NULL,
    pt_no                text NOT NULL,
    vsc_slno             text,
    do_code              text,
    ho_code              text,
    visit_date           date,
    visit_status         text,
    us_code              text,
    ent_date             timestamp NOT NULL,
    edit_date            timestamp,
    nad_arrivaltime      timestamp,
    mode_arrival         text,
    nac_fallriskscore    text,
    nac_complaint        text,
    pasthistory          text,
    nac_pastmedhistory   text,
    lmp_date             date,
    nan_para             integer,
    nan_gravida          integer,
    nan_abortion         integer,
    nac_alive            text,
    triage               text,
    triage_date          timestamp,
    nac_triagenurse      text,
    nad_triagenursedate  timestamp,
    nac_ernursereceived  text,
    nad_ernursedate      timestamp,
    nac_attenddocode     text,
    nad_informdate       timestamp,
    nad_attenddatetime   timestamp,
    nac_education        text,
    nac_educationrecord  text,
    nac_educationother   text,
    nac_educationremarks text,
    medication           text,
    pain                 text,
    pain_score           text,
    nac_lab              text,
    nac_labinvgst        text,
    nac_xray             text,
    nac_xrayinvgst       text,
    nac_ecg              text,
    nac_ecginvgst        text,
    nac_referal          text,
    nac_referalinvgst    text,
    nac_others           text,
    nac_othersinvgst     text,
    nac_admissionto      text,
    nac_dischargeto      text,
    nac_erdischargeby    text,
    nac_dischargedbydr   text,
    nad_admdistime       timestamp,
    nac_lwbs             text,
    nac_prescription     text,
    nac_sickleave        text,
    nac_attested         text,
    nac_instructiongiven text,
    nac_instructions     text
);

CREATE TABLE IF NOT EXISTS nurse_assessment_pain (
    na_slno      integer NOT NULL REFERENCES nurse_assessment ON DELETE CASCADE,
    np_slno      integer NOT NULL,
    np_location  text,
    np_intensity text,
    np_freq      text,
    np_duration  text,
    nch_code     integer,
    np_radiation text,
    PRIMARY KEY (na_slno, np_slno)
);

CREATE TABLE IF NOT EXISTS nurse_notes (
    na_slno    integer NOT NULL REFERENCES nurse_assessment ON DELETE CASCADE,
    nrn_slno   integer NOT NULL,
    nrc_desc   text,
    nrd_date   timestamp,
    nrc_er     text,
    nrc_mhcode text,
    us_code    text
);
