-- The table that collection fills, with the three fields that the help tab names.
CREATE TABLE tblarticle (
    article_title VARCHAR(255),
    article_content LONGTEXT,
    article_class INTEGER
);
