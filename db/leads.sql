-- The leads that SM/LeadPerDay.aspx lists, their lookups, and a few leads of head office HO1 on the day
-- this file is loaded. Loading it again starts afresh.
drop table if exists MK_LEAD, MK_LEADTYPE, MK_COMMTYPE, GM_SALUTATION, GM_USER;

create table MK_LEADTYPE (LTC_CODE varchar(10) primary key, LTC_DESC varchar(100) not null);
create table MK_COMMTYPE (CTC_CODE varchar(10) primary key, CTC_DESC varchar(100) not null);
create table GM_SALUTATION (SAC_CODE varchar(10) primary key, SAC_ALIAS varchar(10) not null);
create table GM_USER (USC_CODE varchar(10) primary key, USERNAME varchar(100) not null);

-- LDD_DATE is a date: the page's to_date(...) range of one day matches it whatever the hour of entry.
create table MK_LEAD (
    LDC_SLNO serial primary key,
    LDC_NO varchar(20) not null,
    LDC_MHCODE varchar(20) not null,
    LDD_DATE date not null,
    LDC_LEADFOR varchar(100),
    LDC_SACODE varchar(10) references GM_SALUTATION,
    LDC_PTNAME varchar(100) not null,
    LDC_LOPHONE varchar(20),
    LDC_EMAIL varchar(100),
    LDC_LTCODE varchar(10) references MK_LEADTYPE,
    LDC_TITLE varchar(200),
    LDC_CTCODE varchar(10) references MK_COMMTYPE,
    LDD_FDATE date,
    LDC_STATUS varchar(20),
    LDC_USCODE varchar(10) references GM_USER
);

insert into MK_LEADTYPE values ('WALKIN', 'Walk-in'), ('PHONE', 'Phone enquiry'), ('CAMP', 'Health camp');
insert into MK_COMMTYPE values ('PHONE', 'Phone'), ('EMAIL', 'Email'), ('SMS', 'SMS');
insert into GM_SALUTATION values ('MR', 'Mr.'), ('MRS', 'Mrs.'), ('MS', 'Ms.'), ('DR', 'Dr.');
insert into GM_USER values ('ADMIN', 'Admin'), ('SALES1', 'Sales One');

insert into MK_LEAD (LDC_NO, LDC_MHCODE, LDD_DATE, LDC_LEADFOR, LDC_SACODE, LDC_PTNAME, LDC_LOPHONE, LDC_EMAIL,
                     LDC_LTCODE, LDC_TITLE, LDC_CTCODE, LDD_FDATE, LDC_STATUS, LDC_USCODE) values
    ('L0001', 'HO1', current_date, 'Cardiology', 'MR', 'Ravi Kumar', '9800000001', 'ravi@example.com',
     'WALKIN', 'Heart check-up', 'PHONE', current_date + 3, 'Open', 'ADMIN'),
    ('L0002', 'HO1', current_date, 'Orthopaedics', 'MRS', 'Asha Menon', '9800000002', 'asha@example.com',
     'PHONE', 'Knee pain', 'EMAIL', current_date + 7, 'Follow-up', 'SALES1'),
    ('L0003', 'HO1', current_date, 'Master health check', 'DR', 'Joseph Paul', '9800000003', 'joseph@example.com',
     'CAMP', 'Annual package', 'SMS', null, 'Open', 'SALES1'),
    ('L0004', 'HO1', current_date - 1, 'Dermatology', 'MS', 'Nina Thomas', '9800000004', 'nina@example.com',
     'WALKIN', 'Skin allergy', 'PHONE', current_date + 1, 'Closed', 'ADMIN');
