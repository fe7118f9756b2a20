-- The tables of mcdb that Shop Maker reads and writes.
CREATE TABLE IF NOT EXISTS shopdata (
  shopid INT PRIMARY KEY,
  npcid INT NOT NULL
);
CREATE TABLE IF NOT EXISTS shopitemdata (
  shopid INT NOT NULL,
  itemid INT NOT NULL,
  price INT NOT NULL,
  sort INT NOT NULL
);
CREATE TABLE IF NOT EXISTS itemdata (
  itemid INT PRIMARY KEY,
  name VARCHAR(100) NOT NULL
);
CREATE TABLE IF NOT EXISTS npcdata (
  npcid INT PRIMARY KEY,
  name VARCHAR(100) NOT NULL
);
