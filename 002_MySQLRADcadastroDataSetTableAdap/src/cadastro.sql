-- The cadastro database, as categoriasTableAdapter and produtosTableAdapter use it, and the login
-- that My.MySettings.cadastroConnectionString names.
CREATE DATABASE IF NOT EXISTS `cadastro`;

CREATE TABLE IF NOT EXISTS `cadastro`.`categorias` (
  `categoriaid` INT UNSIGNED NOT NULL AUTO_INCREMENT,
  `nome` VARCHAR(45) NOT NULL,
  PRIMARY KEY (`categoriaid`)
);

CREATE TABLE IF NOT EXISTS `cadastro`.`produtos` (
  `produtoid` INT UNSIGNED NOT NULL AUTO_INCREMENT,
  `nome` VARCHAR(45) NOT NULL,
  `categoriaid` INT UNSIGNED NULL,
  PRIMARY KEY (`produtoid`),
  FOREIGN KEY (`categoriaid`) REFERENCES `cadastro`.`categorias` (`categoriaid`)
);

CREATE USER IF NOT EXISTS 'cadastro'@'%' IDENTIFIED BY 'cadastro';
GRANT ALL PRIVILEGES ON `cadastro`.* TO 'cadastro'@'%';
