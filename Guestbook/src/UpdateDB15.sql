-- Guestbook schema, step from version 15 to 16: this step only records the version.
insert into DBVersion (Version) values (16);
