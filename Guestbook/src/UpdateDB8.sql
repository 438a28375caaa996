-- Guestbook schema, step from version 8 to 9: this step only records the version.
insert into DBVersion (Version) values (9);
