-- The empty Guestbook database an installer leaves: schema version 1 and the licence row of user
-- 'Default' with no key yet. The program's UpdateDB*.sql scripts build everything else from here.
create table DBVersion (
    Version int not null
);
GO
insert into DBVersion (Version) values (1);
GO
create table License (
    userid varchar(50) not null,
    License varchar(255),
    CompanyName varchar(100)
);
GO
insert into License (userid, License, CompanyName) values ('Default', '', '');
