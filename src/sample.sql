-- The sample course library: two chapters with their tasks, each task with its four resources, one student.
CREATE TABLE CourseX (uid INTEGER PRIMARY KEY, sName TEXT, iParentID INTEGER, mTaskResult TEXT, nScore INTEGER, mTemp TEXT, bRecordRead INTEGER DEFAULT 0);
CREATE TABLE ResourceX (rid INTEGER PRIMARY KEY, uid INTEGER, sResourceName TEXT, sLink TEXT, nImage INTEGER);
CREATE TABLE Users (ID INTEGER PRIMARY KEY, Name TEXT, UserPassword TEXT);

INSERT INTO Users VALUES (1, '张三', '123');

INSERT INTO CourseX (uid, sName, iParentID, mTaskResult) VALUES
 (1, '1 Java 入门', 0, 'http://www.galvodex.example/html/online/1/task.html'),
 (2, '1.1 第一个程序', 1, 'http://www.galvodex.example/html/online/1-1/task.html'),
 (3, '1.2 变量与运算', 1, 'http://www.galvodex.example/html/online/1-2/task.html'),
 (4, '2 流程控制', 0, 'http://www.galvodex.example/html/online/2/task.html'),
 (5, '2.1 条件语句', 4, 'http://www.galvodex.example/html/online/2-1/task.html'),
 (6, '2.2 循环语句', 4, 'http://www.galvodex.example/html/online/2-2/task.html');
UPDATE CourseX SET nScore = 85, bRecordRead = 1, mTemp = '{\rtf1\ansi public class Hello\par \{\par \}\par}' WHERE uid = 2;
UPDATE CourseX SET nScore = 90, bRecordRead = 1 WHERE uid = 3;

INSERT INTO ResourceX (uid, sResourceName, sLink, nImage) VALUES
 (2, '相关技术', 'http://www.galvodex.example/html/online/1-1/tech.html', 0),
 (2, '上机实验', 'http://www.galvodex.example/html/online/1-1/lab.html', 2),
 (2, '教师讲解', 'http://www.galvodex.example/html/online/1-1/point.swf', 3),
 (2, '上机演示', 'http://www.galvodex.example/html/online/1-1/demo.swf', 3),
 (3, '相关技术', 'http://www.galvodex.example/html/online/1-2/tech.html', 0),
 (3, '上机实验', 'http://www.galvodex.example/html/online/1-2/lab.html', 2),
 (3, '教师讲解', 'http://www.galvodex.example/html/online/1-2/point.swf', 3),
 (3, '上机演示', 'http://www.galvodex.example/html/online/1-2/demo.swf', 3),
 (5, '相关技术', 'http://www.galvodex.example/html/online/2-1/tech.html', 0),
 (5, '上机实验', 'http://www.galvodex.example/html/online/2-1/lab.html', 2),
 (5, '教师讲解', 'http://www.galvodex.example/html/online/2-1/point.swf', 3),
 (5, '上机演示', 'http://www.galvodex.example/html/online/2-1/demo.swf', 3),
 (6, '相关技术', 'http://www.galvodex.example/html/online/2-2/tech.html', 0),
 (6, '上机实验', 'http://www.galvodex.example/html/online/2-2/lab.html', 2),
 (6, '教师讲解', 'http://www.galvodex.example/html/online/2-2/point.swf', 3),
 (6, '上机演示', 'http://www.galvodex.example/html/online/2-2/demo.swf', 3);
