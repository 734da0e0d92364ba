-- The Empresas table of empresa.mdb: one row a company. TipoBcoDados "SQL" keeps the company's
-- data on SQL Server (Servidor, NomeDoBanco, Usuario, Senha = CripSenha of the password); any
-- other value keeps them in the Access database that BancoDeDados names by its full path.
CREATE TABLE Empresas (
    Código INTEGER NOT NULL PRIMARY KEY,
    TipoBcoDados VARCHAR(10),
    BancoDeDados VARCHAR(255),
    Servidor VARCHAR(100),
    NomeDoBanco VARCHAR(100),
    Usuario VARCHAR(100),
    Senha VARCHAR(100)
);
