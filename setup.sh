#!/usr/bin/env bash
# Sourced by test.sh and start.sh: installs what the project needs when this machine lacks it
# (Mono, Xvfb, the X tools, MariaDB; the dotnet SDK builds), and starts a display and the SQL
# Server stand-in of stubs/SqlServer for Cadastro.
set -e
missing=()
for package in mono-complete xvfb x11-utils mariadb-server; do
    dpkg -s "$package" >/dev/null 2>&1 || missing+=("$package")
done
if [ ${#missing[@]} -gt 0 ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y "${missing[@]}"
fi
started=()
trap 'kill "${started[@]}" 2>/dev/null || true' EXIT

# Without a display, Windows Forms draws into Xvfb on display :99.
start_display() {
    if [ -z "$DISPLAY" ]; then
        export DISPLAY=:99
        Xvfb :99 -screen 0 1280x1024x24 -noreset >/dev/null 2>&1 &
        started+=($!)
        for _ in $(seq 50); do xwininfo -root >/dev/null 2>&1 && break; sleep 0.2; done
    fi
}

# The SQL Server stand-in on 127.0.0.1:1433, as Cadastro's config file names it, keeping its data
# in the file given (made from Cadastro's schema when new).
start_sqlserver() {
    dotnet build stubs/SqlServer -nologo -v quiet
    dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll 1433 "$1" 001_Cadastro/src/Clientes.sql &
    started+=($!)
    for _ in $(seq 100); do (echo >/dev/tcp/127.0.0.1/1433) 2>/dev/null && break; sleep 0.2; done
}
