CREATE ROLE pharmacy LOGIN PASSWORD 'pharmacy';
CREATE TABLE hospital (id serial PRIMARY KEY, name text NOT NULL);
INSERT INTO hospital (name) VALUES ('General Hospital');
GRANT SELECT ON hospital TO pharmacy;
