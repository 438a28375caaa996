-- Guestbook schema, step from version 6 to 7: this step only records the version.
insert into DBVersion (Version) values (7);
