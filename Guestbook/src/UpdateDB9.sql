-- Guestbook schema, step from version 9 to 10: this step only records the version.
insert into DBVersion (Version) values (10);
