-- Guestbook schema, step from version 10 to 11: this step only records the version.
insert into DBVersion (Version) values (11);
