-- Tables that the Intubation Details page reads and writes.
CREATE TABLE IF NOT EXISTS patients (
    pt_no        varchar(20) PRIMARY KEY,
    ptc_ptname   varchar(100) NOT NULL,
    ptc_sex      char(1) NOT NULL,
    ptn_yearage  integer NOT NULL DEFAULT 0,
    ptn_monthage integer NOT NULL DEFAULT 0,
    ptn_dayage   integer NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS doctors (
    do_code varchar(10) PRIMARY KEY,
    do_name varchar(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS nursing_stations (
    ns_code varchar(10) PRIMARY KEY,
    ns_desc varchar(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS rooms (
    rm_code   varchar(10) PRIMARY KEY,
    room_type varchar(50) NOT NULL,
    rmc_desc  varchar(100)
);

CREATE TABLE IF NOT EXISTS admissions (
    ip_no      varchar(20) PRIMARY KEY,
    pt_no      varchar(20) NOT NULL REFERENCES patients,
    admit_date timestamp NOT NULL,
    do_code    varchar(10) NOT NULL REFERENCES doctors,
    ns_code    varchar(10) NOT NULL REFERENCES nursing_stations,
    rm_code    varchar(10) NOT NULL REFERENCES rooms,
    bed_number varchar(20) NOT NULL
);

CREATE TABLE IF NOT EXISTS intubation_devices (
    ib_code  varchar(10) PRIMARY KEY,
    ibc_desc varchar(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS intubation_details (
    itc_slno         serial PRIMARY KEY,
    ip_no            varchar(20),
    pt_no            varchar(20) NOT NULL REFERENCES patients,
    vsc_slno         varchar(20),
    do_code          varchar(10),
    ns_code          varchar(10),
    ib_code          varchar(10) NOT NULL REFERENCES intubation_devices,
    itc_inserteddate timestamp NOT NULL,
    itc_removeddate  timestamp NOT NULL,
    itc_insertedby   varchar(100) NOT NULL,
    itc_remarks      varchar(3000),
    us_code          varchar(20),
    itc_cancel       char(1) NOT NULL DEFAULT 'N'
);
