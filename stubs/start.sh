#!/bin/bash
# Points every host name the program uses at this machine (/etc/hosts), builds the stand-in for the
# Windows calls (win32.c) and maps just those calls to it for Mono (~/.mono/config), and starts the
# stand-in server (HTTP on 80, WHOIS on 43) in the background. Run as root from the project root.
cd "$(dirname "$0")/.."
hosts="www.domainhelper.example www.domainsoft.example portal.example billing.example domainsvc.example updates.example www.domainshop.example www.namejet.com top.baidu.com"
hosts="$hosts $(grep -o 'Public WhoisTable As String = "[^"]*"' 001_DoAss/src/Module1.vb | grep -oE '[a-z0-9.-]+\.[a-z]+' | sort -u | tr '\n' ' ')"
for h in $hosts; do grep -q "^127.0.0.1 $h\$" /etc/hosts || echo "127.0.0.1 $h" >> /etc/hosts; done
mkdir -p stubs/bin ~/.mono && gcc -shared -fPIC -O2 -o stubs/bin/libwin32.so stubs/win32.c || exit 1
lib="$PWD/stubs/bin/libwin32.so"
cat > ~/.mono/config <<EOF
<configuration>
  <dllmap dll="i:user32">
    <dllentry dll="$lib" name="ReleaseCapture" target="ReleaseCapture"/>
    <dllentry dll="$lib" name="SendMessageA" target="SendMessageA"/>
  </dllmap>
  <dllmap dll="i:kernel32">
    <dllentry dll="$lib" name="GetTickCount" target="GetTickCount"/>
  </dllmap>
</configuration>
EOF
dotnet build -v q -nologo stubs/Stubs.vbproj >/dev/null || exit 1
# The update that the stand-in serves is the current build of DoAss.
[ -f 001_DoAss/src/bin/Debug/net48/DoAss.exe ] || dotnet build -v q -nologo 001_DoAss/src/DoAss.vbproj >/dev/null || exit 1
mkdir -p stubs/bin/Debug/net48/files && cp 001_DoAss/src/bin/Debug/net48/DoAss.exe* stubs/bin/Debug/net48/files/ || exit 1
nohup mono stubs/bin/Debug/net48/Stubs.exe "$PWD/stubs/data" > /tmp/stubs.log 2>&1 &
for i in $(seq 1 50); do (echo > /dev/tcp/127.0.0.1/43) 2>/dev/null && (echo > /dev/tcp/127.0.0.1/80) 2>/dev/null && exit 0; sleep 0.2; done
echo "stand-ins did not start" >&2; cat /tmp/stubs.log >&2; exit 1
