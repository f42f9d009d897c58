-- The package's own tables and database functions.

create table XARCOLPALSETUP (
  crtd_datetime integer NOT NULL DEFAULT 0,
  crtd_prog     varchar(8) NOT NULL DEFAULT '',
  crtd_user     varchar(10) NOT NULL DEFAULT '',
  defaddaction  varchar(10) NOT NULL DEFAULT '',
  deffilepath   varchar(80) NOT NULL DEFAULT '',
  lupd_datetime integer NOT NULL DEFAULT 0,
  lupd_prog     varchar(8) NOT NULL DEFAULT '',
  lupd_user     varchar(10) NOT NULL DEFAULT '',
  user1         varchar(30) NOT NULL DEFAULT '',
  user10        integer NOT NULL DEFAULT 0,
  user2         varchar(30) NOT NULL DEFAULT '',
  user3         varchar(30) NOT NULL DEFAULT '',
  user4         varchar(30) NOT NULL DEFAULT '',
  user5         double precision NOT NULL DEFAULT 0,
  user6         double precision NOT NULL DEFAULT 0,
  user7         varchar(10) NOT NULL DEFAULT '',
  user8         varchar(10) NOT NULL DEFAULT '',
  user9         integer NOT NULL DEFAULT 0,
  primary key (crtd_prog)
);

create table XAction (
  actiondesc        varchar(60) NOT NULL DEFAULT '',
  actionid          varchar(10) NOT NULL DEFAULT '',
  actionstatus      varchar(1) NOT NULL DEFAULT '',
  actiontype        varchar(2) NOT NULL DEFAULT '',
  crtd_datetime     integer NOT NULL DEFAULT 0,
  crtd_prog         varchar(8) NOT NULL DEFAULT '',
  crtd_user         varchar(10) NOT NULL DEFAULT '',
  nextcotactnumdays integer NOT NULL DEFAULT 0,
  lupd_datetime     integer NOT NULL DEFAULT 0,
  lupd_prog         varchar(8) NOT NULL DEFAULT '',
  lupd_user         varchar(10) NOT NULL DEFAULT '',
  user1             varchar(30) NOT NULL DEFAULT '',
  user10            integer NOT NULL DEFAULT 0,
  user2             varchar(30) NOT NULL DEFAULT '',
  user3             varchar(30) NOT NULL DEFAULT '',
  user4             varchar(30) NOT NULL DEFAULT '',
  user5             double precision NOT NULL DEFAULT 0,
  user6             double precision NOT NULL DEFAULT 0,
  user7             varchar(10) NOT NULL DEFAULT '',
  user8             varchar(10) NOT NULL DEFAULT '',
  user9             integer NOT NULL DEFAULT 0,
  primary key (actionid)
);

create table xnaActionUsr (
  actionid      varchar(10) NOT NULL DEFAULT '',
  crtd_datetime integer NOT NULL DEFAULT 0,
  crtd_prog     varchar(8) NOT NULL DEFAULT '',
  crtd_user     varchar(10) NOT NULL DEFAULT '',
  lupd_datetime integer NOT NULL DEFAULT 0,
  lupd_prog     varchar(8) NOT NULL DEFAULT '',
  lupd_user     varchar(10) NOT NULL DEFAULT '',
  status        varchar(1) NOT NULL DEFAULT '',
  user1         varchar(30) NOT NULL DEFAULT '',
  user10        integer NOT NULL DEFAULT 0,
  user2         varchar(30) NOT NULL DEFAULT '',
  user3         varchar(30) NOT NULL DEFAULT '',
  user4         varchar(30) NOT NULL DEFAULT '',
  user5         double precision NOT NULL DEFAULT 0,
  user6         double precision NOT NULL DEFAULT 0,
  user7         varchar(10) NOT NULL DEFAULT '',
  user8         varchar(10) NOT NULL DEFAULT '',
  user9         integer NOT NULL DEFAULT 0,
  userid        varchar(47) NOT NULL DEFAULT '',
  primary key (actionid, userid)
);

create table XNoteContact (
  addresstype   varchar(2) NOT NULL DEFAULT '',
  addrid        varchar(10) NOT NULL DEFAULT '',
  attn          varchar(30) NOT NULL DEFAULT '',
  contactid     varchar(10) NOT NULL DEFAULT '',
  crtd_datetime integer NOT NULL DEFAULT 0,
  crtd_prog     varchar(8) NOT NULL DEFAULT '',
  crtd_user     varchar(10) NOT NULL DEFAULT '',
  custid        varchar(15) NOT NULL DEFAULT '',
  lupd_datetime integer NOT NULL DEFAULT 0,
  lupd_prog     varchar(8) NOT NULL DEFAULT '',
  lupd_user     varchar(10) NOT NULL DEFAULT '',
  name          varchar(30) NOT NULL DEFAULT '',
  noteid        integer NOT NULL DEFAULT 0,
  phone         varchar(30) NOT NULL DEFAULT '',
  user1         varchar(30) NOT NULL DEFAULT '',
  user10        integer NOT NULL DEFAULT 0,
  user2         varchar(30) NOT NULL DEFAULT '',
  user3         varchar(30) NOT NULL DEFAULT '',
  user4         varchar(30) NOT NULL DEFAULT '',
  user5         double precision NOT NULL DEFAULT 0,
  user6         double precision NOT NULL DEFAULT 0,
  user7         varchar(10) NOT NULL DEFAULT '',
  user8         varchar(10) NOT NULL DEFAULT '',
  user9         integer NOT NULL DEFAULT 0,
  primary key (custid, contactid)
);

create table XCustExt (
  billtoemailaddr  varchar(80) NOT NULL DEFAULT '',
  cpnyid           varchar(10) NOT NULL DEFAULT '',
  crtd_datetime    integer NOT NULL DEFAULT 0,
  crtd_prog        varchar(8) NOT NULL DEFAULT '',
  crtd_user        varchar(10) NOT NULL DEFAULT '',
  custid           varchar(15) NOT NULL DEFAULT '',
  coldunningletter varchar(1) NOT NULL DEFAULT '',
  lupd_datetime    integer NOT NULL DEFAULT 0,
  lupd_prog        varchar(8) NOT NULL DEFAULT '',
  lupd_user        varchar(10) NOT NULL DEFAULT '',
  user1            varchar(30) NOT NULL DEFAULT '',
  user10           integer NOT NULL DEFAULT 0,
  user2            varchar(30) NOT NULL DEFAULT '',
  user3            varchar(30) NOT NULL DEFAULT '',
  user4            varchar(30) NOT NULL DEFAULT '',
  user5            double precision NOT NULL DEFAULT 0,
  user6            double precision NOT NULL DEFAULT 0,
  user7            varchar(10) NOT NULL DEFAULT '',
  user8            varchar(10) NOT NULL DEFAULT '',
  user9            integer NOT NULL DEFAULT 0,
  primary key (custid)
);

create table XSIADDREXT (
  addrid        varchar(10) NOT NULL DEFAULT '',
  crtd_datetime integer NOT NULL DEFAULT 0,
  crtd_prog     varchar(8) NOT NULL DEFAULT '',
  crtd_user     varchar(10) NOT NULL DEFAULT '',
  emailaddr     varchar(80) NOT NULL DEFAULT '',
  lupd_datetime integer NOT NULL DEFAULT 0,
  lupd_prog     varchar(8) NOT NULL DEFAULT '',
  lupd_user     varchar(10) NOT NULL DEFAULT '',
  user1         varchar(30) NOT NULL DEFAULT '',
  user10        integer NOT NULL DEFAULT 0,
  user2         varchar(30) NOT NULL DEFAULT '',
  user3         varchar(30) NOT NULL DEFAULT '',
  user4         varchar(30) NOT NULL DEFAULT '',
  user5         double precision NOT NULL DEFAULT 0,
  user6         double precision NOT NULL DEFAULT 0,
  user7         varchar(10) NOT NULL DEFAULT '',
  user8         varchar(10) NOT NULL DEFAULT '',
  user9         integer NOT NULL DEFAULT 0,
  primary key (addrid)
);

create table XSSREG (
  module varchar(10) NOT NULL DEFAULT '',
  regkey varchar(50) NOT NULL DEFAULT '',
  usrcnt smallint NOT NULL DEFAULT 0,
  primary key (module)
);

create table xtempl (
  crtd_datetime integer NOT NULL DEFAULT 0,
  crtd_prog     varchar(8) NOT NULL DEFAULT '',
  crtd_user     varchar(10) NOT NULL DEFAULT '',
  lupd_datetime integer NOT NULL DEFAULT 0,
  lupd_prog     varchar(8) NOT NULL DEFAULT '',
  lupd_user     varchar(10) NOT NULL DEFAULT '',
  ssyh1         varchar(30) NOT NULL DEFAULT '',
  ssyh10        integer NOT NULL DEFAULT 0,
  ssyh2         varchar(30) NOT NULL DEFAULT '',
  ssyh3         varchar(30) NOT NULL DEFAULT '',
  ssyh4         varchar(30) NOT NULL DEFAULT '',
  ssyh5         double precision NOT NULL DEFAULT 0,
  ssyh6         double precision NOT NULL DEFAULT 0,
  ssyh7         smallint NOT NULL DEFAULT 0,
  ssyh8         smallint NOT NULL DEFAULT 0,
  ssyh9         integer NOT NULL DEFAULT 0,
  templdesc     varchar(30) NOT NULL DEFAULT '',
  templid       varchar(10) NOT NULL DEFAULT '',
  templpath     varchar(120) NOT NULL DEFAULT '',
  templtarget   varchar(2) NOT NULL DEFAULT '',
  templtype     varchar(2) NOT NULL DEFAULT '',
  user1         varchar(30) NOT NULL DEFAULT '',
  user2         varchar(30) NOT NULL DEFAULT '',
  user3         double precision NOT NULL DEFAULT 0,
  user4         double precision NOT NULL DEFAULT 0,
  user5         smallint NOT NULL DEFAULT 0,
  user6         smallint NOT NULL DEFAULT 0,
  user7         integer NOT NULL DEFAULT 0,
  user8         integer NOT NULL DEFAULT 0,
  primary key (templid)
);

create table xtempld (
  bookmark      varchar(15) NOT NULL DEFAULT '',
  crtd_datetime integer NOT NULL DEFAULT 0,
  crtd_prog     varchar(8) NOT NULL DEFAULT '',
  crtd_user     varchar(10) NOT NULL DEFAULT '',
  datafield     varchar(30) NOT NULL DEFAULT '',
  lupd_datetime integer NOT NULL DEFAULT 0,
  lupd_prog     varchar(8) NOT NULL DEFAULT '',
  lupd_user     varchar(10) NOT NULL DEFAULT '',
  ssyh1         varchar(30) NOT NULL DEFAULT '',
  ssyh10        integer NOT NULL DEFAULT 0,
  ssyh2         varchar(30) NOT NULL DEFAULT '',
  ssyh3         varchar(30) NOT NULL DEFAULT '',
  ssyh4         varchar(30) NOT NULL DEFAULT '',
  ssyh5         double precision NOT NULL DEFAULT 0,
  ssyh6         double precision NOT NULL DEFAULT 0,
  ssyh7         smallint NOT NULL DEFAULT 0,
  ssyh8         smallint NOT NULL DEFAULT 0,
  ssyh9         integer NOT NULL DEFAULT 0,
  templid       varchar(10) NOT NULL DEFAULT '',
  user1         varchar(30) NOT NULL DEFAULT '',
  user2         varchar(30) NOT NULL DEFAULT '',
  user3         double precision NOT NULL DEFAULT 0,
  user4         double precision NOT NULL DEFAULT 0,
  user5         smallint NOT NULL DEFAULT 0,
  user6         smallint NOT NULL DEFAULT 0,
  user7         integer NOT NULL DEFAULT 0,
  user8         integer NOT NULL DEFAULT 0,
  primary key (templid, bookmark)
);

create table xDocFields (
  target    varchar(1) NOT NULL DEFAULT '',
  datafield varchar(30) NOT NULL DEFAULT '',
  descr     varchar(60) NOT NULL DEFAULT '',
  primary key (target, datafield)
);

create table XUserCustList (
  crtd_datetime integer NOT NULL DEFAULT 0,
  crtd_prog     varchar(8) NOT NULL DEFAULT '',
  crtd_user     varchar(10) NOT NULL DEFAULT '',
  custid        varchar(15) NOT NULL DEFAULT '',
  custname      varchar(30) NOT NULL DEFAULT '',
  lupd_datetime integer NOT NULL DEFAULT 0,
  lupd_prog     varchar(8) NOT NULL DEFAULT '',
  lupd_user     varchar(10) NOT NULL DEFAULT '',
  user1         varchar(30) NOT NULL DEFAULT '',
  user10        integer NOT NULL DEFAULT 0,
  user2         varchar(30) NOT NULL DEFAULT '',
  user3         varchar(30) NOT NULL DEFAULT '',
  user4         varchar(30) NOT NULL DEFAULT '',
  user5         double precision NOT NULL DEFAULT 0,
  user6         double precision NOT NULL DEFAULT 0,
  user7         varchar(10) NOT NULL DEFAULT '',
  user8         varchar(10) NOT NULL DEFAULT '',
  user9         integer NOT NULL DEFAULT 0,
  userid        varchar(47) NOT NULL DEFAULT '',
  primary key (userid, custid)
);

create table xuserlists (
  crtd_datetime integer NOT NULL DEFAULT 0,
  crtd_prog     varchar(8) NOT NULL DEFAULT '',
  crtd_user     varchar(10) NOT NULL DEFAULT '',
  listid        varchar(15) NOT NULL DEFAULT '',
  listname      varchar(30) NOT NULL DEFAULT '',
  lupd_datetime integer NOT NULL DEFAULT 0,
  lupd_prog     varchar(8) NOT NULL DEFAULT '',
  lupd_user     varchar(10) NOT NULL DEFAULT '',
  user1         integer NOT NULL DEFAULT 0,
  user2         varchar(10) NOT NULL DEFAULT '',
  user3         integer NOT NULL DEFAULT 0,
  user4         varchar(30) NOT NULL DEFAULT '',
  user5         varchar(30) NOT NULL DEFAULT '',
  user6         smallint NOT NULL DEFAULT 0,
  user7         integer NOT NULL DEFAULT 0,
  user8         double precision NOT NULL DEFAULT 0,
  user9         double precision NOT NULL DEFAULT 0,
  userid        varchar(47) NOT NULL DEFAULT '',
  primary key (userid, listid)
);

create table xuserlistdet (
  crtd_datetime integer NOT NULL DEFAULT 0,
  crtd_prog     varchar(8) NOT NULL DEFAULT '',
  crtd_user     varchar(10) NOT NULL DEFAULT '',
  custid        varchar(15) NOT NULL DEFAULT '',
  listid        varchar(15) NOT NULL DEFAULT '',
  lupd_datetime integer NOT NULL DEFAULT 0,
  lupd_prog     varchar(8) NOT NULL DEFAULT '',
  lupd_user     varchar(10) NOT NULL DEFAULT '',
  user1         integer NOT NULL DEFAULT 0,
  user2         varchar(10) NOT NULL DEFAULT '',
  user3         integer NOT NULL DEFAULT 0,
  user4         varchar(30) NOT NULL DEFAULT '',
  user5         varchar(30) NOT NULL DEFAULT '',
  user6         smallint NOT NULL DEFAULT 0,
  user7         integer NOT NULL DEFAULT 0,
  user8         double precision NOT NULL DEFAULT 0,
  user9         double precision NOT NULL DEFAULT 0,
  userid        varchar(47) NOT NULL DEFAULT '',
  primary key (userid, listid, custid)
);

create table XCollectorNotes (
  actiondesc    varchar(60) NOT NULL DEFAULT '',
  actionid      varchar(10) NOT NULL DEFAULT '',
  actionstatus  varchar(1) NOT NULL DEFAULT '',
  actiontype    varchar(2) NOT NULL DEFAULT '',
  contactid     varchar(10) NOT NULL DEFAULT '',
  crtd_datetime integer NOT NULL DEFAULT 0,
  crtd_prog     varchar(8) NOT NULL DEFAULT '',
  crtd_user     varchar(10) NOT NULL DEFAULT '',
  custid        varchar(15) NOT NULL DEFAULT '',
  lupd_datetime integer NOT NULL DEFAULT 0,
  lupd_prog     varchar(8) NOT NULL DEFAULT '',
  lupd_user     varchar(10) NOT NULL DEFAULT '',
  nextactiondte integer NOT NULL DEFAULT 0,
  notelinenbr   varchar(10) NOT NULL DEFAULT '',
  notetext1     varchar(255) NOT NULL DEFAULT '',
  notetext2     varchar(255) NOT NULL DEFAULT '',
  notetext3     varchar(255) NOT NULL DEFAULT '',
  notetext4     varchar(255) NOT NULL DEFAULT '',
  notetext5     varchar(255) NOT NULL DEFAULT '',
  notetext6     varchar(255) NOT NULL DEFAULT '',
  notetext7     varchar(255) NOT NULL DEFAULT '',
  notetext8     varchar(255) NOT NULL DEFAULT '',
  refnbr        varchar(10) NOT NULL DEFAULT '',
  status        varchar(1) NOT NULL DEFAULT '',
  user1         varchar(30) NOT NULL DEFAULT '',
  user10        integer NOT NULL DEFAULT 0,
  user2         varchar(30) NOT NULL DEFAULT '',
  user3         varchar(30) NOT NULL DEFAULT '',
  user4         varchar(30) NOT NULL DEFAULT '',
  user5         double precision NOT NULL DEFAULT 0,
  user6         double precision NOT NULL DEFAULT 0,
  user7         varchar(10) NOT NULL DEFAULT '',
  user8         varchar(10) NOT NULL DEFAULT '',
  user9         integer NOT NULL DEFAULT 0,
  primary key (custid, notelinenbr)
);

create function XARCOLPALSETUP_All() returns setof XARCOLPALSETUP language sql as $$
  select * from XARCOLPALSETUP order by crtd_prog
$$;

create function XAction_All(varchar) returns setof XAction language sql as $$
  select * from XAction where actionid like $1 order by actionid
$$;

create function XAction_Active(varchar) returns setof XAction language sql as $$
  select * from XAction where actionid like $1 and actionstatus = 'A' order by actionid
$$;

create function XActionUsr_ActionID(varchar, varchar) returns setof xnaActionUsr language sql as $$
  select * from xnaActionUsr where actionid = $1 and userid like $2 order by userid
$$;

create function XNoteContact_CustID_ContactID(varchar, varchar) returns setof XNoteContact language sql as $$
  select * from XNoteContact where custid = $1 and contactid like $2 order by custid, contactid
$$;

create function XCustExt_CustID(varchar) returns setof XCustExt language sql as $$
  select * from XCustExt where custid = $1 order by custid
$$;

create function xtempl_all(varchar, varchar) returns setof xtempl language sql as $$
  select * from xtempl where templtype like $1 and templid like $2 order by templid
$$;

create function xDocFields_all(varchar, varchar) returns setof xDocFields language sql as $$
  select * from xDocFields where target = $1 and datafield like $2 order by target, datafield
$$;

create function XUserCustList_UserID(varchar, varchar) returns setof XUserCustList language sql as $$
  select * from XUserCustList where userid = $1 and custid like $2 order by custid
$$;

create function XLoad_All_Custs(varchar, varchar, varchar) returns void language sql as $$
  insert into XUserCustList (crtd_datetime, crtd_prog, crtd_user, custid, custname,
                             lupd_datetime, lupd_prog, lupd_user, userid)
  select to_char(current_date, 'YYYYMMDD')::integer, $2, $3, c.custid, left(c.name, 30),
         to_char(current_date, 'YYYYMMDD')::integer, $2, $3, $1
  from Customer c
  where not exists (select 1 from XUserCustList u where u.userid = $1 and u.custid = c.custid);
$$;

-- A user's lists, and the customers on one of them.
create function xuserlists_all(varchar, varchar) returns setof xuserlists language sql as $$
  select * from xuserlists where userid = $1 and listid like $2 order by listid
$$;

create function xuserlist_details(varchar, varchar) returns setof xuserlistdet language sql as $$
  select * from xuserlistdet where userid = $1 and listid = $2 order by custid
$$;

-- The lines of a list for its grid: each xuserlistdet row followed by its customer's row.
create view xUserListDet_Customer (d_crtd_datetime, d_crtd_prog, d_crtd_user, d_custid, d_listid, d_lupd_datetime,
                                   d_lupd_prog, d_lupd_user, d_user1, d_user2, d_user3, d_user4, d_user5, d_user6,
                                   d_user7, d_user8, d_user9, d_userid) as
  select d.*, c.* from xuserlistdet d join Customer c on c.custid = d.custid;

create function xUserListDet_Cust(varchar, varchar, varchar) returns setof xUserListDet_Customer language sql as $$
  select * from xUserListDet_Customer where d_userid = $1 and d_listid = $2 and d_custid like $3 order by d_custid
$$;

-- Adds a customer to a user's list (customer, user, list) unless it is on it already.
create function xAddCustToList(varchar, varchar, varchar) returns void language sql as $$
  insert into xuserlistdet (crtd_datetime, crtd_user, custid, listid, lupd_datetime, lupd_user, userid)
  select to_char(current_date, 'YYYYMMDD')::integer, $2, custid, $3, to_char(current_date, 'YYYYMMDD')::integer, $2, $2
  from Customer where custid = $1
  on conflict do nothing
$$;

-- Removes the customers like the first value from a user's list.
create function xRemoveCustFromList(varchar, varchar, varchar) returns void language sql as $$
  delete from xuserlistdet where custid like $1 and userid = $2 and listid = $3
$$;

-- The letter (DO) and e-mail (EM) templates that can go to a customer.
create function xtempl_cust(varchar) returns setof xtempl language sql as $$
  select * from xtempl where templtype = 'DO' and templid like $1 order by templid
$$;

create function xtempl_cust_email(varchar) returns setof xtempl language sql as $$
  select * from xtempl where templtype = 'EM' and templid like $1 order by templid
$$;

-- The customer's balances summed over all companies, and the number of balance rows.
create function XARBalSum_Custid(varchar)
returns table (agebal00 float8, agebal01 float8, agebal02 float8, agebal03 float8, agebal04 float8, currbal float8,
               avgdaystopay float8, recordcount integer) language sql as $$
  select sum(agebal00), sum(agebal01), sum(agebal02), sum(agebal03), sum(agebal04), sum(currbal), sum(avgdaytopay),
         count(*)::integer
  from AR_Balances where custid = $1
$$;

-- A new open note of the customer, numbered after the customer's last note: customer, user,
-- document, contact, note text in eight pieces, action, action type, description, next action
-- date and action status.
create function XCollector_Insert_Notes(varchar, varchar, varchar, varchar, varchar, varchar, varchar, varchar,
                                        varchar, varchar, varchar, varchar, varchar, varchar, varchar, varchar, varchar)
returns void language sql as $$
  insert into XCollectorNotes (custid, crtd_user, lupd_user, refnbr, contactid, notetext1, notetext2, notetext3, notetext4,
                               notetext5, notetext6, notetext7, notetext8, actionid, actiontype, actiondesc,
                               nextactiondte, actionstatus, status, notelinenbr, crtd_datetime, lupd_datetime)
  select $1, $2, $2, $3, $4, $5, $6, $7, $8, $9, $10, $11, $12, $13, $14, $15, $16::integer, $17, 'O',
         (coalesce(max(notelinenbr::integer), 0) + 1)::varchar, to_char(current_date, 'YYYYMMDD')::integer,
         to_char(current_date, 'YYYYMMDD')::integer
  from XCollectorNotes where custid = $1;
$$;

-- Saves a note line of the customer anew: the same values as XCollector_Insert_Notes, then the
-- note's line number.
create function XCollector_Edit_Notes(varchar, varchar, varchar, varchar, varchar, varchar, varchar, varchar, varchar,
                                      varchar, varchar, varchar, varchar, varchar, varchar, varchar, varchar, varchar)
returns void language sql as $$
  update XCollectorNotes set lupd_user = $2, refnbr = $3, contactid = $4, notetext1 = $5, notetext2 = $6, notetext3 = $7,
                             notetext4 = $8, notetext5 = $9, notetext6 = $10, notetext7 = $11, notetext8 = $12,
                             actionid = $13, actiontype = $14, actiondesc = $15, nextactiondte = $16::integer,
                             actionstatus = $17, lupd_datetime = to_char(current_date, 'YYYYMMDD')::integer
  where custid = $1 and notelinenbr = $18;
$$;

-- Completes the open actions that the user added for the customer: those of one document
-- (customer, document, user), or all of them (customer, user).
create function XComplete_RefNbr(varchar, varchar, varchar) returns void language sql as $$
  update XCollectorNotes set actionstatus = 'C', lupd_user = $3, lupd_datetime = to_char(current_date, 'YYYYMMDD')::integer
  where custid = $1 and refnbr = $2 and crtd_user = $3 and actionstatus = 'O';
$$;

create function XComplete_All(varchar, varchar) returns void language sql as $$
  update XCollectorNotes set actionstatus = 'C', lupd_user = $2, lupd_datetime = to_char(current_date, 'YYYYMMDD')::integer
  where custid = $1 and crtd_user = $2 and actionstatus = 'O';
$$;

-- Sets the status of a note line's action: customer, line number, status.
create function XUpdate_Action_Status(varchar, varchar, varchar) returns void language sql as $$
  update XCollectorNotes set actionstatus = $3, lupd_datetime = to_char(current_date, 'YYYYMMDD')::integer
  where custid = $1 and notelinenbr = $2;
$$;

-- The customer's documents as the collections screen shows them: open ones (O) or all, without
-- payments and credit memos unless applications are included, sorted by reference (R), balance
-- (B), document date (D) or project (P), and filtered when a document field, a comparison and a
-- value are given (USER7 and USER8 are dates, typed as MM/DD/YYYY).
create function XARDoc_CustID(custid varchar, docopt varchar, includeapps varchar, sortby varchar,
                              docfield varchar, compare varchar, val varchar) returns setof ARDoc language plpgsql as $$
declare
  col text := (select attname from pg_attribute where attrelid = 'ardoc'::regclass and attnum > 0 and attname = lower(docfield));
  typ text := (select format_type(atttypid, null) from pg_attribute where attrelid = 'ardoc'::regclass and attname = col);
begin
  return query execute 'select * from ARDoc where custid = $1 and ($2 <> ''O'' or opendoc = 1)'
    || ' and ($3 = ''1'' or doctype not in (''PA'', ''PP'', ''CM''))'
    || case when col is null or val = '' or compare not in ('=', '<', '>', '<>', 'Like') then ''
            when compare = 'Like' then format(' and %I::text like $4', col)
            when col in ('user7', 'user8') then format(' and %I %s to_char(to_date($4, ''MM/DD/YYYY''), ''YYYYMMDD'')::integer', col, compare)
            else format(' and %I %s cast($4 as %s)', col, compare, typ) end
    || ' order by ' || case sortby when 'B' then 'docbal' when 'D' then 'docdate' when 'P' then 'projectid' else 'refnbr' end
    || ', refnbr' using custid, docopt, includeapps, val;
end $$;

-- The shipper an order invoice was made from (company, invoice number).
create function XShipper_RefNbr(varchar, varchar) returns setof SOShipHeader language sql as $$
  select * from SOShipHeader where cpnyid = $1 and invcnbr = $2 order by shipperid
$$;

-- The customer's notes, newest first: open ones (O), all (%), or those of one document (R).
create function XCollectorNotes_Status(varchar, varchar, varchar, varchar) returns setof XCollectorNotes language sql as $$
  select * from XCollectorNotes
  where custid = $1 and notelinenbr like $4 and case $2 when 'O' then status = 'O' when 'R' then refnbr = $3 else true end
  order by notelinenbr::integer desc
$$;

-- The notes of one of the customer's documents, newest first.
create function XCollectorNotes_RefNbr(varchar, varchar) returns setof XCollectorNotes language sql as $$
  select * from XCollectorNotes where custid = $1 and refnbr = $2 order by notelinenbr::integer desc
$$;

-- The open actions of the customers on each user's list, with the user and the number of users
-- the customer is listed for.
create view XWorkList as
  select n.*, u.userid::char(47) as grplastuser,
         (select count(*) from XUserCustList c where c.custid = n.custid)::integer as grpcountofusers
  from XCollectorNotes n join XUserCustList u on u.custid = n.custid
  where n.actionstatus = 'O';

-- A user's work list: the actions due by today, or all open ones when the second value is 1.
create function XWORKLISTfp1(varchar, varchar) returns setof XWorkList language sql as $$
  select * from XWorkList
  where grplastuser = $1 and ($2 = '1' or nextactiondte <= to_char(current_date, 'YYYYMMDD')::integer)
  order by nextactiondte, custid, notelinenbr
$$;

-- Every user's work list, one line an action; the screen fills in the users the customer is listed for.
create function XWORKLISTfp1_all(varchar) returns setof XWorkList language sql as $$
  select n.*, ''::char(47), 0 from XCollectorNotes n
  where n.actionstatus = 'O' and ($1 = '1' or n.nextactiondte <= to_char(current_date, 'YYYYMMDD')::integer)
  order by nextactiondte, custid, notelinenbr
$$;

-- The data fields a template line can name, by target.
insert into xDocFields (target, datafield, descr) values
  ('%', 'ATTN', 'Contact attention'),
  ('%', 'CONAME', 'Contact name'),
  ('%', 'ADDR1', 'Contact address line 1'),
  ('%', 'ADDR2', 'Contact address line 2'),
  ('%', 'CSZ', 'Contact city, state and zip'),
  ('%', 'SAL', 'Contact salutation'),
  ('%', 'CUUSER1', 'Customer user field 1'),
  ('%', 'CUUSER2', 'Customer user field 2'),
  ('%', 'CUUSER3', 'Customer user field 3'),
  ('%', 'CUUSER4', 'Customer user field 4'),
  ('%', 'CUUSER5', 'Customer user field 5'),
  ('%', 'CUUSER6', 'Customer user field 6'),
  ('%', 'CUUSER7', 'Customer user field 7 (date)'),
  ('%', 'CUUSER8', 'Customer user field 8 (date)'),
  ('%', 'CUADDR1', 'Customer address line 1'),
  ('%', 'CUADDR2', 'Customer address line 2'),
  ('%', 'CUCSZ', 'Customer city, state and zip'),
  ('%', 'CUSAL', 'Customer salutation'),
  ('%', 'CUNAME', 'Customer name'),
  ('%', 'CUATTN', 'Customer attention'),
  ('%', 'CUPHONE', 'Customer phone'),
  ('%', 'CUBADDR1', 'Customer bill-to address line 1'),
  ('%', 'CUBADDR2', 'Customer bill-to address line 2'),
  ('%', 'CUBCSZ', 'Customer bill-to city, state and zip'),
  ('%', 'CUBSAL', 'Customer bill-to salutation'),
  ('%', 'CUBNAME', 'Customer bill-to name'),
  ('%', 'CUBATTN', 'Customer bill-to attention'),
  ('%', 'CUBPHONE', 'Customer bill-to phone'),
  ('%', 'CBAL', 'Customer current balance'),
  ('%', 'CBAL00', 'Customer aging balance 00'),
  ('%', 'CBAL01', 'Customer aging balance 01'),
  ('%', 'CBAL02', 'Customer aging balance 02'),
  ('%', 'CBAL03', 'Customer aging balance 03'),
  ('%', 'CBAL04', 'Customer aging balance 04'),
  ('%', 'COPENDOCS', 'Open documents, current company'),
  ('%', 'CLATEDOCS', 'Late documents, current company'),
  ('%', 'CSRVOPDOCS', 'Open service documents, current company'),
  ('%', 'CSRVLTDOCS', 'Late service documents, current company'),
  ('%', 'COPENDOCS2', 'Open documents list 2, current company'),
  ('%', 'CLATEDOCS2', 'Late documents list 2, current company'),
  ('%', 'CBALC', 'Current balance, all companies'),
  ('%', 'CBAL00C', 'Aging balance 00, all companies'),
  ('%', 'CBAL01C', 'Aging balance 01, all companies'),
  ('%', 'CBAL02C', 'Aging balance 02, all companies'),
  ('%', 'CBAL03C', 'Aging balance 03, all companies'),
  ('%', 'CBAL04C', 'Aging balance 04, all companies'),
  ('%', 'COPENDOCC', 'Open documents, all companies'),
  ('%', 'CLATEDOCC', 'Late documents, all companies'),
  ('%', 'CSRVOPDOCC', 'Open service documents, all companies'),
  ('%', 'CSRVLTDOCC', 'Late service documents, all companies'),
  ('%', 'COPNDOCSC2', 'Open documents list 2, all companies'),
  ('%', 'CLTEDOCSC2', 'Late documents list 2, all companies'),
  ('%', 'REFNBR', 'Invoice reference number'),
  ('%', 'DUEDATE', 'Invoice due date'),
  ('%', 'ORIGBAL', 'Invoice original amount'),
  ('%', 'CURRBAL', 'Invoice current balance'),
  ('%', 'TERMS', 'Invoice terms'),
  ('%', 'DOCDATE', 'Invoice document date'),
  ('%', 'IVUSER1', 'Invoice user field 1'),
  ('%', 'IVUSER2', 'Invoice user field 2'),
  ('%', 'IVUSER3', 'Invoice user field 3'),
  ('%', 'IVUSER4', 'Invoice user field 4'),
  ('%', 'IVUSER5', 'Invoice user field 5'),
  ('%', 'IVUSER6', 'Invoice user field 6'),
  ('%', 'IVUSER7', 'Invoice user field 7 (date)'),
  ('%', 'IVUSER8', 'Invoice user field 8 (date)'),
  ('%', 'IVDOCDESC', 'Invoice description'),
  ('%', 'CUSTID', 'Customer ID'),
  ('%', '15DAYS', 'Today plus 15 days'),
  ('%', '30DAYS', 'Today plus 30 days'),
  ('%', '45DAYS', 'Today plus 45 days'),
  ('%', '90DAYS', 'Today plus 90 days'),
  ('%', 'USERNAME', 'User name'),
  ('%', 'USERLOC', 'User location'),
  ('%', 'USERPHONE', 'User phone'),
  ('%', 'USEREMAIL', 'User e-mail address'),
  ('%', 'PROJECTID', 'Invoice project ID'),
  ('%', 'INVOICECUSTID', 'Invoice customer ID'),
  ('C', 'ATTN', 'Contact attention'),
  ('C', 'CONAME', 'Contact name'),
  ('C', 'ADDR1', 'Contact address line 1'),
  ('C', 'ADDR2', 'Contact address line 2'),
  ('C', 'CSZ', 'Contact city, state and zip'),
  ('C', 'SAL', 'Contact salutation'),
  ('C', 'CUUSER1', 'Customer user field 1'),
  ('C', 'CUUSER2', 'Customer user field 2'),
  ('C', 'CUUSER3', 'Customer user field 3'),
  ('C', 'CUUSER4', 'Customer user field 4'),
  ('C', 'CUUSER5', 'Customer user field 5'),
  ('C', 'CUUSER6', 'Customer user field 6'),
  ('C', 'CUUSER7', 'Customer user field 7 (date)'),
  ('C', 'CUUSER8', 'Customer user field 8 (date)'),
  ('C', 'CUADDR1', 'Customer address line 1'),
  ('C', 'CUADDR2', 'Customer address line 2'),
  ('C', 'CUCSZ', 'Customer city, state and zip'),
  ('C', 'CUSAL', 'Customer salutation'),
  ('C', 'CUNAME', 'Customer name'),
  ('C', 'CUATTN', 'Customer attention'),
  ('C', 'CUPHONE', 'Customer phone'),
  ('C', 'CUBADDR1', 'Customer bill-to address line 1'),
  ('C', 'CUBADDR2', 'Customer bill-to address line 2'),
  ('C', 'CUBCSZ', 'Customer bill-to city, state and zip'),
  ('C', 'CUBSAL', 'Customer bill-to salutation'),
  ('C', 'CUBNAME', 'Customer bill-to name'),
  ('C', 'CUBATTN', 'Customer bill-to attention'),
  ('C', 'CUBPHONE', 'Customer bill-to phone'),
  ('C', 'CBAL', 'Customer current balance'),
  ('C', 'CBAL00', 'Customer aging balance 00'),
  ('C', 'CBAL01', 'Customer aging balance 01'),
  ('C', 'CBAL02', 'Customer aging balance 02'),
  ('C', 'CBAL03', 'Customer aging balance 03'),
  ('C', 'CBAL04', 'Customer aging balance 04'),
  ('C', 'COPENDOCS', 'Open documents, current company'),
  ('C', 'CLATEDOCS', 'Late documents, current company'),
  ('C', 'CSRVOPDOCS', 'Open service documents, current company'),
  ('C', 'CSRVLTDOCS', 'Late service documents, current company'),
  ('C', 'COPENDOCS2', 'Open documents list 2, current company'),
  ('C', 'CLATEDOCS2', 'Late documents list 2, current company'),
  ('C', 'CBALC', 'Current balance, all companies'),
  ('C', 'CBAL00C', 'Aging balance 00, all companies'),
  ('C', 'CBAL01C', 'Aging balance 01, all companies'),
  ('C', 'CBAL02C', 'Aging balance 02, all companies'),
  ('C', 'CBAL03C', 'Aging balance 03, all companies'),
  ('C', 'CBAL04C', 'Aging balance 04, all companies'),
  ('C', 'COPENDOCC', 'Open documents, all companies'),
  ('C', 'CLATEDOCC', 'Late documents, all companies'),
  ('C', 'CSRVOPDOCC', 'Open service documents, all companies'),
  ('C', 'CSRVLTDOCC', 'Late service documents, all companies'),
  ('C', 'COPNDOCSC2', 'Open documents list 2, all companies'),
  ('C', 'CLTEDOCSC2', 'Late documents list 2, all companies'),
  ('C', 'CUSTID', 'Customer ID'),
  ('C', '15DAYS', 'Today plus 15 days'),
  ('C', '30DAYS', 'Today plus 30 days'),
  ('C', '45DAYS', 'Today plus 45 days'),
  ('C', '90DAYS', 'Today plus 90 days'),
  ('C', 'USERNAME', 'User name'),
  ('C', 'USERLOC', 'User location'),
  ('C', 'USERPHONE', 'User phone'),
  ('C', 'USEREMAIL', 'User e-mail address');
