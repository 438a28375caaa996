-- Guestbook schema, step from version 16 to 17: this step only records the version.
insert into DBVersion (Version) values (17);
