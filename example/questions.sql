-- Sample questions, one for each answer kind that Save & Exit knows, with their starting rows.
insert into tbl_wirelesscontroller_qusans(qid, tblname, fieldtype, userans, corans) values
  (1, 'tbl_wlans', 'newwlan', 'UA', 'Guest#GuestNet'),
  (2, 'tbl_wlans', 'wlanpsk', 'UA', 'Staff#StaffNet#True#PSK#ASCII#wireless123'),
  (3, 'tbl_wlans', 'enabledisable', 'UA', 'MyWLAN#CCNA#True'),
  (4, 'tbl_wlans', 'maxclients', 'UA', 'Lab#LabNet#25'),
  (5, 'tbl_wlans', 'wlcnoauth', 'UA', 'Open#OpenNet#None'),
  (6, 'tbl_wlans', 'remove', 'UA', 'MyWLAN#CCNA#remove'),
  (7, 'tbl_qosprofile', 'qos', 'UA', 'gold#Video traffic#802.1p'),
  (8, 'tbl_controller_interfacedetails', 'interface', 'UA', 'vlan10#10#192.0.2.2#255.255.255.0#192.0.2.1#192.0.2.5#192.0.2.6'),
  (9, 'tbl_radiusauthentication', 'radius', 'UA', '192.0.2.10#ASCII#secret#True#True#True');

-- The WLAN that the enable/disable and remove questions start with.
insert into tbl_wlans(wlantype, wlanprofname, wlanSSID, wlanid, wlanstatus, radiopolicy, interfacegroup, mcastvlanfeature, broadcastssid,
  layer2security, macfiltering, wpapolicy, wpa2policy, wpa2encryption, authkeymgmt, pskformat, pskvalue, qosvalue, WMMpolicy,
  apcac, clientcac, maxallowclient, qid, userstatus, AnsCor) values
  ('WLAN', 'MyWLAN', 'CCNA', 1, 0, 'All', 'Management', 0, 1, 'WPA+WPA2', 0, 0, 1, 'AES', '802.1x', 'ASCII', 'NA', 'Silver (best effort)', 'Allowed', 0, 0, 0, 3, 1, 0),
  ('WLAN', 'MyWLAN', 'CCNA', 1, 0, 'All', 'Management', 0, 1, 'WPA+WPA2', 0, 0, 1, 'AES', '802.1x', 'ASCII', 'NA', 'Silver (best effort)', 'Allowed', 0, 0, 0, 6, 1, 0);

-- The four QoS profiles of the QoS question.
insert into tbl_qosprofile(qos_profname, qos_description, qos_prottype, qid, userstatus, AnsCor) values
  ('bronze', 'For Background', 'NA', 7, 1, 0),
  ('gold', 'For Video Applications', 'NA', 7, 1, 0),
  ('platinum', 'For Voice Applications', 'NA', 7, 1, 0),
  ('silver', 'For Best Effort', 'NA', 7, 1, 0);
