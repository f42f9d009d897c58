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
