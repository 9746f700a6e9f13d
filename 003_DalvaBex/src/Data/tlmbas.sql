-- The rows of a new data file (tlmbas.emp), added after schema.sql. frmDBSetting and
-- frmCreateNewDB copy tlmbas.emp, set the password in row DBNo 1, rename LkNo 1-13 from the
-- language file (Category 0000 for 1-10, 0003 for 11, 0002 for 12, 0001 for 13) and add the
-- first user categories from LkNo 14 on. The names below are only what a file shows before that.
INSERT INTO DBInfoTable (DBNo, DBVer, DBPassword, DBPassHint, AskPassword, HidePrivate, EvrJnalPassChk, FTPAdd, FTPID, FTPPass)
    VALUES (1, '3.2', '', '', 0, 0, 0, '', '', '');

-- "Unfiled" for each kind: the code moves items of a deleted category to 1 (GE: actions,
-- projects, calendar memos), 2 (CO: contacts) and 3 (NT: notes); the someday/maybe lists need an
-- SM row of their own at or below 10.
INSERT INTO LookUpTable (LkNo, LkCatID, LkCatName) VALUES (1, 'GE', 'Unfiled');
INSERT INTO LookUpTable (LkNo, LkCatID, LkCatName) VALUES (2, 'CO', 'Unfiled');
INSERT INTO LookUpTable (LkNo, LkCatID, LkCatName) VALUES (3, 'NT', 'Unfiled');
INSERT INTO LookUpTable (LkNo, LkCatID, LkCatName) VALUES (4, 'SM', 'Unfiled');
-- The fixed contexts: 11 takes the actions of a deleted context, 12 is calls (listed with the
-- telephone icon), 13 is waiting for (the delegated actions).
INSERT INTO LookUpTable (LkNo, LkCatID, LkCatName) VALUES (11, 'AT', 'Anywhere');
INSERT INTO LookUpTable (LkNo, LkCatID, LkCatName) VALUES (12, 'AT', 'Calls');
INSERT INTO LookUpTable (LkNo, LkCatID, LkCatName) VALUES (13, 'AT', 'Waiting For');
