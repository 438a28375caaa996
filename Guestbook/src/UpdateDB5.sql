-- Guestbook schema, step from version 5 to 6: this step only records the version.
insert into DBVersion (Version) values (6);
