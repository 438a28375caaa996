-- Guestbook schema, step from version 12 to 13: this step only records the version.
insert into DBVersion (Version) values (13);
