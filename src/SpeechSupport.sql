-- The database of SpeechSupport: the build makes SpeechSupport.db from this file.
CREATE TABLE Dictionary (ID INTEGER PRIMARY KEY, Kana TEXT NOT NULL, Kanji TEXT NOT NULL);
CREATE TABLE FreeSentence (Kind INTEGER PRIMARY KEY, Sentence TEXT NOT NULL DEFAULT '');
CREATE TABLE Scene (ID INTEGER PRIMARY KEY, Sentence TEXT NOT NULL);

INSERT INTO Dictionary (Kana, Kanji) VALUES
('あい', '愛'), ('あいさつ', '挨拶'), ('あした', '明日'), ('あつい', '暑い'), ('あつい', '熱い'),
('ありがとう', 'ありがとう'), ('ありがとうございます', 'ありがとうございます'), ('いえ', '家'),
('いしゃ', '医者'), ('いたい', '痛い'), ('おねがい', 'お願い'), ('おねがいします', 'お願いします'),
('おはよう', 'おはよう'), ('おはようございます', 'おはようございます'), ('おみず', 'お水'),
('かぞく', '家族'), ('かみ', '紙'), ('かみ', '髪'), ('かんごし', '看護師'), ('きょう', '今日'),
('くすり', '薬'), ('くるま', '車'), ('こんにちは', 'こんにちは'), ('こんばんは', 'こんばんは'),
('さむい', '寒い'), ('しごと', '仕事'), ('すみません', 'すみません'), ('たすけて', '助けて'),
('たべる', '食べる'), ('てがみ', '手紙'), ('でんわ', '電話'), ('といれ', 'トイレ'), ('ねる', '寝る'),
('のむ', '飲む'), ('びょういん', '病院'), ('へや', '部屋'), ('みず', '水'), ('めがね', '眼鏡'),
('よる', '夜');

INSERT INTO FreeSentence (Kind) VALUES (1), (2), (3), (4), (5), (6), (7), (8), (9), (10), (11), (12), (13), (14), (15);

INSERT INTO Scene (Sentence) VALUES
('おはようございます。'), ('ありがとうございます。'), ('トイレに行きたいです。'), ('水を飲みたいです。'),
('少し休みたいです。'), ('痛いです。'), ('窓を開けてください。'), ('テレビをつけてください。');
