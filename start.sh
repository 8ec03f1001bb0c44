#!/usr/bin/env bash
# Starts Cadastro as its users run it, with the SQL Server stand-in that its config file names,
# keeping the customers in stubs/SqlServer/Cadastro.sqlite. Without a display, the window opens
# in Xvfb on display :99.
cd "$(dirname "$0")"
source setup.sh
dotnet build 001_Cadastro/src -nologo -v quiet
start_display
start_sqlserver stubs/SqlServer/Cadastro.sqlite
mono 001_Cadastro/src/bin/Debug/net48/Cadastro.exe
