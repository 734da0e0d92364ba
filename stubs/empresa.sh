#!/usr/bin/env bash
# Stands in for the part of the larger program that sets companies up. It makes empresa.mdb
# (SQLite, read through the OleDb stand-in) in the program's folder from src/Banco/Empresas.sql,
# records a company in it, and records that company as the one in use in the settings that the
# program reads with GetSetting (Mono keeps them under ~/.mono/registry).
#   empresa.sh FOLDER
#     company 1, an Access company whose data are FOLDER/dados.mdb, made from
#     src/Banco/vendedores.sql.
#   empresa.sh FOLDER CODE SERVER DATABASE USER PASSWORD
#     an SQL Server company kept on this machine's PostgreSQL: makes the role USER with PASSWORD
#     and the database DATABASE with the vendedores table, and records the company with
#     Senha = CripSenha(PASSWORD). Run it as root, beside a running server.
set -euo pipefail
banco="$(cd "$(dirname "$0")/.." && pwd)/src/Banco"
pasta="$(cd "$1" && pwd)"
[ -f "$pasta/empresa.mdb" ] || sqlite3 "$pasta/empresa.mdb" < "$banco/Empresas.sql"
texto() { printf "'%s'" "${1//\'/\'\'}"; }

if [ $# -eq 1 ]; then
  [ -f "$pasta/dados.mdb" ] || sqlite3 "$pasta/dados.mdb" < "$banco/vendedores.sql"
  sqlite3 "$pasta/empresa.mdb" ".parameter set @banco \"$(texto "$pasta/dados.mdb")\"" \
    "insert or replace into Empresas (Código, TipoBcoDados, BancoDeDados) values (1, 'ACCESS', @banco)"
else
  codigo=$2 servidor=$3 nome=$4 usuario=$5 senha=$6
  psql() { runuser -u postgres -- psql -v ON_ERROR_STOP=1 -q -v usuario="$usuario" -v senha="$senha" -v nome="$nome" "$@"; }
  psql <<'SQL'
SELECT format('CREATE ROLE %I LOGIN', :'usuario') WHERE NOT EXISTS (SELECT FROM pg_roles WHERE rolname = :'usuario') \gexec
ALTER ROLE :"usuario" PASSWORD :'senha';
SELECT format('CREATE DATABASE %I OWNER %I', :'nome', :'usuario') WHERE NOT EXISTS (SELECT FROM pg_database WHERE datname = :'nome') \gexec
SQL
  psql -d "$nome" <<SQL
SET ROLE :"usuario";
SELECT to_regclass('vendedores') IS NULL AS falta \gset
\if :falta
\i '$banco/vendedores.sql'
\endif
SQL
  sqlite3 "$pasta/empresa.mdb" ".parameter set @codigo $(texto "$codigo")" ".parameter set @servidor \"$(texto "$servidor")\"" \
    ".parameter set @nome \"$(texto "$nome")\"" ".parameter set @usuario \"$(texto "$usuario")\"" \
    ".parameter set @senha \"$(texto "$(printf %s "$senha" | tr '!-~' 'P-~!-O')")\"" \
    "insert or replace into Empresas (Código, TipoBcoDados, Servidor, NomeDoBanco, Usuario, Senha) values (@codigo, 'SQL', @servidor, @nome, @usuario, @senha)"
fi
registro="$HOME/.mono/registry/CurrentUser/software/vb and vba program settings/garmevio/empresa"
mkdir -p "$registro"
echo "<values><value name=\"CódigoDaEmpresa\" type=\"string\">${2:-1}</value></values>" > "$registro/values.xml"
