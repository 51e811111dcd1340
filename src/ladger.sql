create table customer_master (customer_id integer primary key, customer_name text);
create table ladger (voucherid integer primary key, accountid integer, narration text, damount currency, camount currency, billdate datetime, todaydate datetime);
create table consolidate (accountid integer, cdate datetime);
