-- Data\Report.mdb: the program's tables, made by the build (stubs/Jet/Report.targets) as an SQLite file.
-- Dates are Japanese-era text, as the program writes them. Numbers are INTEGER, so DataTable.Select compares them as numbers.
CREATE TABLE 土地家屋調査士台帳 (
    ID              INTEGER PRIMARY KEY,
    資格者氏名      TEXT,
    出力資格者氏名  TEXT,
    電話番号        TEXT,
    所属会          TEXT,
    登録番号        TEXT,
    事務所名        TEXT,
    パスワード      TEXT
);
CREATE TABLE 調査報告書台帳 (
    ID              INTEGER,
    報告書番号      TEXT,
    報告年月日      TEXT,
    種類            TEXT,
    タイトル        TEXT,
    所在            TEXT,
    地番家屋番号    TEXT,
    PRIMARY KEY (ID, 報告書番号)
);
CREATE TABLE 調査報告書詳細 (
    ID              INTEGER,
    報告書番号      TEXT,
    章              INTEGER,
    項目            TEXT,
    行番号          INTEGER,
    内容            TEXT
);
CREATE TABLE 調査報告書画像情報 (
    ID              INTEGER,
    報告書番号      TEXT,
    章              INTEGER,
    行番号          INTEGER,
    表示順          INTEGER,
    ファイル名      TEXT,
    調査図番号      TEXT,
    タイトル        TEXT,
    撮影年月日      TEXT,
    備考            TEXT
);
CREATE TABLE 設定 (
    項目            TEXT PRIMARY KEY,
    内容            TEXT
);
CREATE TABLE 項目 (
    種別            TEXT,
    表示順          INTEGER,
    内容            TEXT,
    PRIMARY KEY (種別, 表示順)
);
CREATE TABLE 入力補助文章 (
    種類            TEXT,
    章              INTEGER,
    項目            TEXT,
    枝番            INTEGER,
    内容            TEXT,
    PRIMARY KEY (種類, 章, 項目, 枝番)
);
