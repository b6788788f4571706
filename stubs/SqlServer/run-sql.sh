#!/bin/bash
# Stand-in for SQL Server speaking TDS over PostgreSQL: runs T-SQL script files (split on GO lines) through TDS against the stand-in.
# usage: run-sql.sh ["<SqlClient connection string>"] file.sql [file.sql ...]
#   default connection string: Data Source=127.0.0.1,${TDS_PORT:-1433};Initial Catalog=master;User ID=sa;Password=syvato
HERE="$(cd "$(dirname "$0")" && pwd)"
ART="${TDS_ARTIFACTS:-/tmp/art-tds-standin}"
CS="Data Source=127.0.0.1,${TDS_PORT:-1433};Initial Catalog=master;User ID=sa;Password=syvato"
if [ $# -gt 0 ] && [[ "$1" == *"="* ]]; then CS="$1"; shift; fi
DLL="$(find "$ART/bin" -name SqlServerStandIn.dll 2>/dev/null | head -1)"
if [ -z "$DLL" ]; then
  dotnet build "$HERE/SqlServer.vbproj" --artifacts-path "$ART" -c Release -v q -nologo >"$ART.build.log" 2>&1 || { cat "$ART.build.log"; exit 1; }
  DLL="$(find "$ART/bin" -name SqlServerStandIn.dll | head -1)"
fi
exec dotnet "$DLL" run "$CS" "$@"
