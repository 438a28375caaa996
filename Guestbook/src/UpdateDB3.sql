-- Guestbook schema, step from version 3 to 4: this step only records the version.
insert into DBVersion (Version) values (4);
