-- Stand-in for the SQL Server databases of Dalredex (part of the SQL Server stand-in, stubs/SqlServer).
-- Creates the two databases the program names (Dalredex, the main catalog, and Comunicacao) and the
-- login the stand-ins use (dalredex/dalredex). Loaded as root by stubs/SqlServer/mariadb.sh.

DROP DATABASE IF EXISTS Dalredex;
DROP DATABASE IF EXISTS Comunicacao;

CREATE DATABASE Dalredex CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE Comunicacao CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;

CREATE USER IF NOT EXISTS 'dalredex'@'localhost' IDENTIFIED BY 'dalredex';
CREATE USER IF NOT EXISTS 'dalredex'@'127.0.0.1' IDENTIFIED BY 'dalredex';
ALTER USER 'dalredex'@'localhost' IDENTIFIED BY 'dalredex';
ALTER USER 'dalredex'@'127.0.0.1' IDENTIFIED BY 'dalredex';

GRANT ALL PRIVILEGES ON Dalredex.* TO 'dalredex'@'localhost';
GRANT ALL PRIVILEGES ON Dalredex.* TO 'dalredex'@'127.0.0.1';
GRANT ALL PRIVILEGES ON Comunicacao.* TO 'dalredex'@'localhost';
GRANT ALL PRIVILEGES ON Comunicacao.* TO 'dalredex'@'127.0.0.1';
FLUSH PRIVILEGES;
