-- Guestbook schema, step from version 19 to 20: this step only records the version.
insert into DBVersion (Version) values (20);
