-- Guestbook schema, step from version 4 to 5: this step only records the version.
insert into DBVersion (Version) values (5);
