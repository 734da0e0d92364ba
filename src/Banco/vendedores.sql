-- The employees (vendedores) of a company's database, Access or SQL Server alike.
CREATE TABLE vendedores (
    código INTEGER NOT NULL PRIMARY KEY,
    NomeCompleto VARCHAR(50),
    nome VARCHAR(50),
    Telefone VARCHAR(21),
    Endereco VARCHAR(50),
    Bairro VARCHAR(50),
    Cidade VARCHAR(50),
    Estado VARCHAR(2),
    Cargo VARCHAR(50),
    comissão DECIMAL(15, 2),
    salario DECIMAL(15, 2),
    adicionais DECIMAL(15, 2),
    DataAdmissao VARCHAR(50),
    DataDemissao VARCHAR(50),
    DataUltimaFerias VARCHAR(50),
    DataProximaFerias VARCHAR(50),
    Nascto VARCHAR(50),
    CPF VARCHAR(50),
    Obs TEXT
);
