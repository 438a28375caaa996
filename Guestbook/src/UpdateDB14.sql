-- Guestbook schema, step from version 14 to 15: this step only records the version.
insert into DBVersion (Version) values (15);
