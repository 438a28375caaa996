-- Guestbook schema, step from version 11 to 12: this step only records the version.
insert into DBVersion (Version) values (12);
