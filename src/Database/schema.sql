-- Tables of the OB booking page (PostgreSQL): only what its data classes read and write.
CREATE TABLE doctor (
    do_code varchar(10) PRIMARY KEY,
    doc_name varchar(100) NOT NULL
);

-- The patient (PAT…) and her husband (SP…).
CREATE TABLE patient (
    pt_no varchar(20) PRIMARY KEY,
    patbg varchar(5) NOT NULL DEFAULT '',
    patrh varchar(10) NOT NULL DEFAULT '',
    patmage integer NOT NULL,
    patquali varchar(50) NOT NULL DEFAULT '',
    patoccu varchar(50) NOT NULL DEFAULT '',
    mob varchar(20) NOT NULL DEFAULT '',
    lphone varchar(20) NOT NULL DEFAULT '',
    spbg varchar(5),
    sprh varchar(10),
    spmage integer,
    spquali varchar(50) NOT NULL DEFAULT '',
    spoccu varchar(50) NOT NULL DEFAULT '',
    spmob varchar(20) NOT NULL DEFAULT '',
    rlc_desc varchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE op_consultation (
    opn_key serial PRIMARY KEY,
    visit_no varchar(20) NOT NULL,
    pt_no varchar(20) NOT NULL REFERENCES patient,
    do_code varchar(10) NOT NULL REFERENCES doctor
);

CREATE TABLE antenatal_notes (
    ann_slno serial PRIMARY KEY,
    opn_key integer NOT NULL REFERENCES op_consultation,
    notes text NOT NULL
);

-- A room-booking request: vrd_visitdate is the date asked for; cancelled Y when the request was cancelled.
CREATE TABLE visit_request (
    vrq_slno serial PRIMARY KEY,
    pt_no varchar(20) NOT NULL REFERENCES patient,
    do_code varchar(10) NOT NULL REFERENCES doctor,
    req_by_docode varchar(10) NOT NULL,
    remarks varchar(200) NOT NULL DEFAULT '',
    vrd_visitdate date NOT NULL,
    req_by_date date NOT NULL,
    vsc_type varchar(1) NOT NULL,
    visit_no varchar(20) NOT NULL,
    cancelled varchar(1) NOT NULL DEFAULT 'N'
);

-- A request registered as a room booking: status empty while booked, H or R cancelled, A admitted.
CREATE TABLE ob_booking (
    obc_slno serial PRIMARY KEY,
    vrq_slno integer NOT NULL REFERENCES visit_request,
    pt_no varchar(20) NOT NULL REFERENCES patient,
    do_code varchar(10) NOT NULL REFERENCES doctor,
    obd_bookeddt date NOT NULL,
    status varchar(1) NOT NULL DEFAULT '',
    cancel_reason varchar(100) NOT NULL DEFAULT ''
);
