CREATE TABLE Documents (ID GUID PRIMARY KEY, ParentID GUID, Body TEXT, Files TEXT, FilesList TEXT, PubAuthor TEXT, DateCreate DATETIME, DateModify DATETIME, AllowPUB BIT, UpdateCode INT, AllowAsk BIT, Keywords TEXT, Type INT, Lang TEXT, Deleted BIT, WasPubed BIT, Name TEXT);
CREATE TABLE Keywords (ID GUID PRIMARY KEY, DocumentID GUID, FullName TEXT, Name TEXT, UpdateCode INT, Deleted BIT, AllowPUB BIT, DateModify DATETIME, WasPubed BIT, DateCreate DATETIME);
CREATE TABLE Lang (ID GUID PRIMARY KEY, UpdateCode INT, Deleted BIT, AllowPUB BIT, DateModify DATETIME, WasPubed BIT, DateCreate DATETIME, Name TEXT);
CREATE TABLE DocTypes (ID INT PRIMARY KEY, Name TEXT);
INSERT INTO DocTypes VALUES (1, 'Корень'), (2, 'Каталог'), (3, 'Статья');
INSERT INTO Lang (ID, UpdateCode, Deleted, AllowPUB, WasPubed, Name) VALUES
 (X'CC4A7C87CBAC48E6888ACA8C7C639B79', 0, 0, 0, 0, 'Visual Basic.Net'),
 (X'1C51452BC933413FB6968D45ED315CEA', 0, 0, 0, 0, 'Visual C#'),
 (X'AF916268A32F4343A359F786905D78F2', 0, 0, 0, 0, 'ASP.Net'),
 (X'977AB19FAAEA4D27816E8DBB538E867C', 0, 0, 0, 0, 'XML'),
 (X'4C2D5D8FAC814B0092B5097455605CF2', 0, 0, 0, 0, 'MS SQL'),
 (X'54DC66B92D9D45A7B221656DE76EF6A9', 0, 0, 0, 0, 'Visual Basic 6');
INSERT INTO Documents (ID, Body, PubAuthor, DateCreate, DateModify, AllowPUB, UpdateCode, Type, Lang, Deleted, WasPubed, Name) VALUES
 (X'5B0E3C1A7D2F4E8B9A6C1D2E3F405162', '<html><body><p>Локальная база справки. Создайте статью из шаблона или загрузите обновление.</p></body></html>', '', '2000-01-01 00:00:00', '2000-01-01 00:00:00', 0, 0, 3, ';Visual Basic.Net;', 0, 0, 'Добро пожаловать');
