-- Guestbook schema, step from version 13 to 14: this step only records the version.
insert into DBVersion (Version) values (14);
