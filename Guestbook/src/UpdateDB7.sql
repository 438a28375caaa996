-- Guestbook schema, step from version 7 to 8: this step only records the version.
insert into DBVersion (Version) values (8);
