#!/usr/bin/env bash
# Starts dranovo here: the stand-in SQL Server on 127.0.0.1 (unless one already answers on the port) with a database
# made from the shipped schema, a data directory whose cfgdb.sdsbt points at it, the program's own setting
# ClientDataDirectory (the user.config that Mono reads), and dranovo.exe under Mono with a German culture, on the
# display it is given (under Xvfb where there is none).
# DRANOVO_DATA (data directory, default ~/dranovo-daten) and DRANOVO_PORT (default 14330) may be set.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
data=${DRANOVO_DATA:-$HOME/dranovo-daten}
port=${DRANOVO_PORT:-14330}
exe=$root/002_dranovo/src/bin/Debug/dranovo.exe
mkdir -p "$data"
data=$(cd "$data" && pwd)

if ! (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then
  nohup mono "$root/stubs/SqlServer/bin/Debug/SqlServer.exe" "$port" "$data/dranovo.sqlite" \
    "$root/002_dranovo/src/Database/dranovo.sql" >"$data/sqlserver.log" 2>&1 &
  for _ in $(seq 100); do (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.1; done
fi

# Connection data in the program's format (clsDbConnector): rows 0 DBSystem (3 = SQL Server), 1 database file,
# 2 server, 3 user, 4 password, 5 database, 6 UseAce12.
[ -f "$data/cfgdb.sdsbt" ] || cat >"$data/cfgdb.sdsbt" <<EOF
<DataSet1>
  <xs:schema id="DataSet1" xmlns="" xmlns:xs="http://www.w3.org/2001/XMLSchema" xmlns:msdata="urn:schemas-microsoft-com:xml-msdata">
    <xs:element name="DataSet1" msdata:IsDataSet="true" msdata:UseCurrentLocale="true">
      <xs:complexType>
        <xs:choice minOccurs="0" maxOccurs="unbounded">
          <xs:element name="dbdata">
            <xs:complexType>
              <xs:sequence>
                <xs:element name="K" type="xs:long" minOccurs="0" />
                <xs:element name="TVal" type="xs:string" minOccurs="0" />
              </xs:sequence>
            </xs:complexType>
          </xs:element>
        </xs:choice>
      </xs:complexType>
    </xs:element>
  </xs:schema>
  <dbdata><K>0</K><TVal>3</TVal></dbdata>
  <dbdata><K>1</K></dbdata>
  <dbdata><K>2</K><TVal>127.0.0.1,$port</TVal></dbdata>
  <dbdata><K>3</K><TVal>sa</TVal></dbdata>
  <dbdata><K>4</K><TVal /></dbdata>
  <dbdata><K>5</K><TVal>dranovo</TVal></dbdata>
  <dbdata><K>6</K><TVal>0</TVal></dbdata>
</DataSet1>
EOF

# Mono keeps user settings in <data home>/<company>/<exe>_Url_<sha1 of the exe's file URL>/user.config.
conf=${XDG_DATA_HOME:-$HOME/.local/share}/dranovo/dranovo.exe_Url_$(printf 'file://%s' "$exe" | sha1sum | cut -c1-40)
mkdir -p "$conf"
cat >"$conf/user.config" <<EOF
<?xml version="1.0" encoding="utf-8"?>
<configuration>
  <configSections>
    <sectionGroup name="userSettings" type="System.Configuration.UserSettingsGroup, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089">
      <section name="dranovo.My.MySettings" type="System.Configuration.ClientSettingsSection, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089" requirePermission="false" />
    </sectionGroup>
  </configSections>
  <userSettings><dranovo.My.MySettings>
    <setting name="ClientDataDirectory" serializeAs="String"><value>$data/</value></setting>
  </dranovo.My.MySettings></userSettings>
</configuration>
EOF

export LANG=de_DE.UTF-8 LC_ALL=de_DE.UTF-8 MONO_IOMAP=all
cd "$data"
if [ -n "${DISPLAY:-}" ]; then exec mono "$exe" "$@"; else exec xvfb-run -a -s "-screen 0 1280x900x24" mono "$exe" "$@"; fi
