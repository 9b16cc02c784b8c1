-- The tables that the page's business layer reads and writes.
CREATE TABLE user_profile (
    us_code varchar(20) PRIMARY KEY,
    us_name varchar(100) NOT NULL
);

-- A visit's consultation: the patient seen by a doctor.
CREATE TABLE op_consultation (
    opn_key serial PRIMARY KEY,
    visit_no varchar(20) NOT NULL,
    pt_no varchar(20) NOT NULL,
    do_code varchar(20) NOT NULL REFERENCES user_profile
);

-- ER STAT medication orders; given_time, given_by, checked_by (the reviewer) and us_code (who saved) are the nurse's record.
CREATE TABLE er_stat_medication (
    item_slno serial PRIMARY KEY,
    opn_key integer NOT NULL REFERENCES op_consultation,
    order_time timestamp NOT NULL,
    ordered_dr varchar(20) REFERENCES user_profile,
    medicine_name varchar(200) NOT NULL,
    dosage varchar(50),
    uom varchar(20),
    route_code varchar(20),
    route varchar(50),
    remarks varchar(500),
    given_time timestamp,
    given_by varchar(20),
    checked_by varchar(20),
    us_code varchar(20),
    removed char(1) NOT NULL DEFAULT 'N'
);

-- ER infusion orders; start_time, end_time, given_by, checked_by and us_code are the nurse's record.
CREATE TABLE er_infusion (
    slno serial PRIMARY KEY,
    opn_key integer NOT NULL REFERENCES op_consultation,
    order_time timestamp NOT NULL,
    ordered_dr varchar(20) REFERENCES user_profile,
    fluid_code varchar(20),
    fluid_name varchar(200) NOT NULL,
    qty varchar(20),
    inf_time varchar(20),
    additives varchar(500),
    remarks varchar(500),
    start_time timestamp,
    end_time timestamp,
    given_by varchar(20),
    checked_by varchar(20),
    us_code varchar(20),
    removed char(1) NOT NULL DEFAULT 'N'
);
