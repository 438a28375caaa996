-- Guestbook schema, step from version 18 to 19: this step only records the version.
insert into DBVersion (Version) values (19);
