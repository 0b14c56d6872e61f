-- Procedures of package bills and their closing (PostgreSQL).
CREATE TABLE IF NOT EXISTS package_schedule (
    bmc_slno       varchar(20)  NOT NULL,
    bmc_cnt        integer      NOT NULL,
    pt_no          varchar(20)  NOT NULL,
    pd_code        varchar(20)  NOT NULL,
    pdc_desc       varchar(200),
    doc_name       varchar(100),
    pkd_schdate    date,
    pkc_status     varchar(1)   NOT NULL DEFAULT 'N',
    pkc_billstatus varchar(1),
    mh_code        varchar(20),
    closed_uscode  varchar(20),
    closed_date    timestamp,
    closed_ip      varchar(50),
    PRIMARY KEY (bmc_slno, bmc_cnt, pd_code)
);
