-- The program's database: one row a question, with the picture its exhibit shows
-- (a path relative to the program's folder).
CREATE TABLE Questions (
    QId INTEGER PRIMARY KEY,
    ExhibitPath TEXT
);
