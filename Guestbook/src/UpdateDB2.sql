-- Guestbook schema, step from version 2 to 3: this step only records the version.
insert into DBVersion (Version) values (3);
