-- Table bdkey of bdk.mdb. The insert in Form1 binds its values by position, so the columns stay in this order.
CREATE TABLE bdkey (
    序号 INTEGER,
    关键字 TEXT,
    排名 TEXT,
    搜索量 INTEGER,
    收录量 INTEGER,
    网页标题 TEXT,
    关键字链接 TEXT,
    标题链接 TEXT
) STRICT;
