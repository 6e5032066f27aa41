#!/bin/bash
# Builds the program, starts the SQL Server stand-in (the database is made from the schema when new)
# on the port that src/conn.txt names, then starts the program. Needs a display (xvfb-run -a ./start.sh).
set -e
cd "$(dirname "$0")"
dotnet build src/welnerex.vbproj -nologo -v q -o out
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q -o out/sqlserver
dotnet build stubs/SmsGateway/SmsGateway.vbproj -nologo -v q -o out/smsgateway
# sendsms posts to My.Settings.sms_gateway; Mono reads a user-scoped setting's value from the exe.config only
# when it stands under applicationSettings (under userSettings it keeps the default).
grep -q sms_gateway out/welnerex.exe.config || sed -i 's#<configuration>#&<configSections><sectionGroup name="applicationSettings" type="System.Configuration.ApplicationSettingsGroup, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"><section name="welnerex.My.MySettings" type="System.Configuration.ClientSettingsSection, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089" requirePermission="false" /></sectionGroup></configSections><applicationSettings><welnerex.My.MySettings><setting name="sms_gateway" serializeAs="String"><value>http://127.0.0.1:14331/</value></setting></welnerex.My.MySettings></applicationSettings>#' out/welnerex.exe.config
DB=${WELNEREX_DB:-$HOME/.welnerex/welnerex.db}
mkdir -p "$(dirname "$DB")"
SCRIPT=""; [ -f "$DB" ] || SCRIPT=out/welnerex_db.sql
mono out/sqlserver/SqlServer.exe 14330 "$DB" $SCRIPT &
SRV=$!
# SMS gateway stand-in with the first data's store account (stors.g_name/g_pass/g_send); accepted messages go to sms.txt
mono out/smsgateway/SmsGateway.exe 14331 "$(dirname "$DB")/sms.txt" 966500000000:demo:100:WELNEREX &
SMS=$!
trap 'kill $SRV $SMS 2>/dev/null' EXIT
for i in $(seq 100); do (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done
LANG=ar_EG.UTF-8 MONO_IOMAP=all mono out/welnerex.exe
