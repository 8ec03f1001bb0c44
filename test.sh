#!/usr/bin/env bash
# Builds everything and runs all the tests: Cadastro's against the SQL Server stand-in, on a new
# database each run, and the table adapters' (and their example) against MariaDB.
cd "$(dirname "$0")"
source setup.sh
for project in 001_Cadastro/tests 002_MySQLRADcadastroDataSetTableAdap/tests 002_MySQLRADcadastroDataSetTableAdap/example; do
    dotnet build "$project" -nologo -v quiet
done
start_display
data=$(mktemp -d)
start_sqlserver "$data/Cadastro.sqlite"
mariadb-admin ping >/dev/null 2>&1 || service mariadb start
mariadb < 002_MySQLRADcadastroDataSetTableAdap/src/cadastro.sql
mono 002_MySQLRADcadastroDataSetTableAdap/example/bin/Debug/net48/Exemplo.exe
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    001_Cadastro/tests/bin/Debug/net48/Cadastro.Tests.dll \
    002_MySQLRADcadastroDataSetTableAdap/tests/bin/Debug/net48/MySQLRADcadastroDataSetTableAdap.Tests.dll
