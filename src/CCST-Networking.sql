-- Schema of CCST-Networking.mdb (an SQLite file; see stubs/JetOleDb). One table per store the simulator uses.
-- Yes/No columns are "yesno not null default 0"; text compared in a WHERE clause compares without case, as Jet does.

create table tbl_wirelesscontroller_qusans (
  qid integer not null,
  tblname text not null,
  fieldtype text not null,
  userans text not null default 'UA',
  corans text not null default ''
);

create table tbl_wlans (
  id integer primary key autoincrement,
  wlantype text,
  wlanprofname text collate nocase,
  wlanSSID text,
  wlanid integer,
  wlanstatus yesno not null default 0,
  radiopolicy text,
  interfacegroup text,
  mcastvlanfeature yesno not null default 0,
  broadcastssid yesno not null default 0,
  layer2security text,
  macfiltering yesno not null default 0,
  wpapolicy yesno not null default 0,
  wpa2policy yesno not null default 0,
  wpa2encryption text,
  authkeymgmt text,
  pskformat text,
  pskvalue text,
  qosvalue text,
  WMMpolicy text,
  apcac yesno not null default 0,
  clientcac yesno not null default 0,
  maxallowclient integer not null default 0,
  layer3security text,
  radiusauthserv1 text,
  radiusauthserv2 text,
  radiusauthserv3 text,
  radiusaccserv1 text,
  radiusaccserv2 text,
  radiusaccserv3 text,
  ldapserv1 text,
  ldapserv2 text,
  ldapserv3 text,
  radiusauth yesno not null default 0,
  radiusacc yesno not null default 0,
  localeap yesno not null default 0,
  localeapprofname text not null default 'NA',
  sessiontimeout integer not null default 0,
  qid integer,
  userstatus yesno not null default 0,
  AnsCor yesno not null default 0
);

create table tbl_layer3sec (
  id integer primary key autoincrement,
  wlanprofname text collate nocase,
  layer3sec text,
  webpolicy yesno not null default 0,
  layer3authentication yesno not null default 0,
  layer3passthrough yesno not null default 0,
  layer3condwebrequest yesno not null default 0,
  layer3splashwebrequest yesno not null default 0,
  preauthacl text,
  overrideglobalconfig yesno not null default 0,
  qid integer,
  userstatus yesno not null default 0,
  AnsCor yesno not null default 0
);

create table tbl_qosprofile (
  id integer primary key autoincrement,
  qos_profname text collate nocase,
  qos_description text,
  qos_prottype text,
  qid integer,
  userstatus yesno not null default 0,
  AnsCor yesno not null default 0
);

create table tbl_controller_interfacedetails (
  id integer primary key autoincrement,
  int_name text collate nocase,
  mac_add text,
  vlan_identifier integer not null default 0,
  port_num integer not null default 0,
  ip_add text not null default '0.0.0.0',
  net_mask text not null default '0.0.0.0',
  gateway text not null default 'NA',
  primarydhcpserver text not null default 'NA',
  secdhcpserver text not null default 'NA',
  aclname text not null default 'none',
  qid integer,
  userstatus yesno not null default 0,
  AnsCor yesno not null default 0
);

create table tbl_radiusauthentication (
  id integer primary key autoincrement,
  serv_index integer,
  server_address text collate nocase,
  sharedsecretformat text,
  sharedscrettext text,
  keywrap yesno not null default 0,
  portnum integer,
  serverstatus yesno not null default 0,
  supportrfc yesno not null default 0,
  servertimeout integer,
  networkuser yesno not null default 0,
  management yesno not null default 0,
  ipsec yesno not null default 0,
  qid integer,
  userstatus yesno not null default 0,
  AnsCor yesno not null default 0
);

create table tbl_radiusaccounting (
  id integer primary key autoincrement,
  serv_index integer,
  server_address text collate nocase,
  sharedsecretformat text,
  sharedscrettext text,
  portnum integer,
  serverstatus yesno not null default 0,
  servertimeout integer,
  networkuser yesno not null default 0,
  ipsec yesno not null default 0
);

create table tbl_ldap (
  id integer primary key autoincrement,
  serv_index integer,
  server_address text collate nocase,
  simple_bind text,
  user_basedn text,
  user_attribute text,
  portnum integer,
  user_object_type text,
  servertimeout integer,
  serverstatus yesno not null default 0
);

create table tbl_tacacsauthentication (
  id integer primary key autoincrement,
  serv_index integer,
  server_address text,
  sharedsecretformat text,
  sharedsecrettext text,
  portnum integer,
  serverstatus yesno not null default 0,
  servertimeout integer
);

create table tbl_tacacsaccounting (
  id integer primary key autoincrement,
  serv_index integer,
  server_address text,
  sharedsecretformat text,
  sharedsecrettext text,
  portnum integer,
  serverstatus yesno not null default 0,
  servertimeout integer
);

create table tbl_tacacsauthorization (
  id integer primary key autoincrement,
  serv_index integer,
  server_address text,
  sharedsecretformat text,
  sharedsecrettext text,
  portnum integer,
  serverstatus yesno not null default 0,
  servertimeout integer
);

create table tbl_localeap (
  id integer primary key autoincrement,
  eapprofname text collate nocase,
  leap yesno not null default 0,
  eapfast yesno not null default 0,
  eaptls yesno not null default 0,
  peap yesno not null default 0,
  localeapcet yesno not null default 0,
  eapclientcert yesno not null default 0,
  eapcertissue text not null default 'NA',
  eapcacert yesno not null default 0,
  eapcnidentity yesno not null default 0,
  eapdatevalidity yesno not null default 0,
  qid integer,
  userstatus yesno not null default 0,
  AnsCor yesno not null default 0
);

create table tbl_localnetusers (
  id integer primary key autoincrement,
  localnetusername text collate nocase,
  localnetpassword text,
  localnetguestuser yesno not null default 0,
  localnetwanprofile text,
  localnetdescription text,
  qid integer,
  userstatus yesno not null default 0,
  AnsCor yesno not null default 0
);

create table tbl_telnetssh (
  id integer primary key autoincrement,
  telnet_logintime integer,
  max_telnetsession text,
  allow_newtelnetsession yesno not null default 0,
  allow_newsshsession yesno not null default 0
);
