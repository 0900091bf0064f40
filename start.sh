#!/usr/bin/env bash
# Starts one program under Mono from its output folder, with the stand-ins it needs:
#   ./start.sh AccessLog620 | Analyzer620 | Monitor620 [program arguments]
# The SQL Server stand-in listens on 127.0.0.1:14330 (catalogs in ./data), the host agent
# stand-in on 127.0.0.1:3301 and the SMTP server (aiosmtpd) on 127.0.0.1:2525.
set -euo pipefail
cd "$(dirname "$0")"
top=$PWD; part=${1:?AccessLog620, Analyzer620 or Monitor620}; shift
export MONO_IOMAP=all
bin() { echo "$top/$1/bin/Debug/net48"; }
[ -f "$(bin stubs/SqlServer)/SqlServer.exe" ] || dotnet build BackEnd.sln -nologo -v q
mkdir -p data
up() { (exec 3<>/dev/tcp/127.0.0.1/$1) 2>/dev/null; }
if ! up 14330; then
  mono "$(bin stubs/SqlServer)/SqlServer.exe" 14330 "$top/data" >data/sqlserver.log 2>&1 &
  for i in $(seq 50); do up 14330 && break; sleep 0.2; done
fi
db() { [ -f "data/$1.db" ] || mono "$(bin stubs/SqlServer)/SqlServer.exe" --run "$top/data" "$1" "$2" >"data/$1.log"; }
# The list screens set printer margins before printing: Mono wants a printer, so a CUPS-PDF queue stands in
# (not named PDF: Analyzer's print jobs list the formats PDF, EXCEL, TEXT, HTML, RTF, TIFF before the printers).
if command -v cupsd >/dev/null && ! lpstat -d 2>/dev/null | grep -q :; then
  { pgrep -x cupsd || cupsd; sleep 1; lpadmin -p CUPS-PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd && lpoptions -d CUPS-PDF; } >/dev/null 2>&1 || true
fi
case $part in
  AccessLog620) db AccessLogDB AccessLog620/AccessLogDB/AccessLogDB.sql ;;
  Analyzer620) db AnalyzerDB "Analyzer620/AnalyzerDB/Upgrade to 13.0.sql" ;;
  Monitor620) db AnalyzerDB "Analyzer620/AnalyzerDB/Upgrade to 13.0.sql"
    up 3301 || { mono "$(bin stubs/McpHost)/McpHost.exe" 3301 >data/mcphost.log 2>&1 & }
    up 2525 || { /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 >data/smtp.log 2>&1 & } ;;
  *) echo "unknown program $part"; exit 2 ;;
esac
cd "$(bin $part/src)" && exec mono "$part.exe" "$@"
