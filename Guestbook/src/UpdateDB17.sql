-- Guestbook schema, step from version 17 to 18: this step only records the version.
insert into DBVersion (Version) values (18);
