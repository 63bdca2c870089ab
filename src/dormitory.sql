-- The dormitory database: the departments, and the students with the rooms they were allotted.
create table department (
    系别 nvarchar(50) not null primary key
);

create table allotment (
    姓名 nvarchar(50),
    性别 nvarchar(50),
    系别 nvarchar(50),
    专业 nvarchar(50),
    楼层号 nvarchar(50),
    宿舍房间 nvarchar(50),
    床位编号 nvarchar(50),
    家庭住址 nvarchar(50) not null primary key,
    入住日期 nvarchar(50),
    交费情况 nvarchar(50)
);
