#!/usr/bin/env bash
# Starts the local services TordeNo needs: sshd on 127.0.0.1:2222, the web stand-in on :8470 and the file server stand-in on :5951.
# Run as root. Safe to run again: anything already listening is left alone.
set -e
[ "$(id -u)" = 0 ] || { echo "start-services.sh must run as root" >&2; exit 1; }
STUBS="$(cd "$(dirname "$(readlink -f "$0")")" && pwd)"
export TORDENO_STATE="${TORDENO_STATE:-/tmp/tordeno-state}"
mkdir -p "$TORDENO_STATE"

listening() { timeout 2 bash -c ": <>/dev/tcp/127.0.0.1/$1" 2>/dev/null; }

id tordeno >/dev/null 2>&1 || useradd -m -s /bin/bash tordeno
echo 'tordeno:tordeno-test' | chpasswd
for t in ed25519 rsa; do
  [ -f "$TORDENO_STATE/ssh_host_${t}_key" ] || ssh-keygen -q -t "$t" -N '' -f "$TORDENO_STATE/ssh_host_${t}_key"
done
cat > "$TORDENO_STATE/sshd_config" <<CONF
Port 2222
ListenAddress 127.0.0.1
HostKey $TORDENO_STATE/ssh_host_ed25519_key
HostKey $TORDENO_STATE/ssh_host_rsa_key
PasswordAuthentication yes
KbdInteractiveAuthentication no
PubkeyAuthentication yes
AllowTcpForwarding yes
GatewayPorts no
PermitRootLogin no
UsePAM yes
PidFile $TORDENO_STATE/sshd.pid
AllowUsers tordeno
CONF
mkdir -p /run/sshd
/usr/sbin/sshd -t -f "$TORDENO_STATE/sshd_config"
listening 2222 || /usr/sbin/sshd -f "$TORDENO_STATE/sshd_config" -E "$TORDENO_STATE/sshd.log"

[ -f "$STUBS/build/TordeNoStubs.exe" ] || (cd "$STUBS" && dotnet build -c Debug -nologo -v q)

if [ ! -d "$TORDENO_STATE/ftroot" ]; then
  mkdir -p "$TORDENO_STATE/ftroot/docs"
  echo "Hello from the TordeNo file server stand-in." > "$TORDENO_STATE/ftroot/readme.txt"
  printf 'line one\nline two\n' > "$TORDENO_STATE/ftroot/notes.txt"
  echo "Quarterly report" > "$TORDENO_STATE/ftroot/docs/report.txt"
fi
if ! listening 8470; then nohup "$STUBS/bin/webstandin" -port 8470 > "$TORDENO_STATE/web.out" 2>&1 & fi
if ! listening 5951; then nohup "$STUBS/bin/ftserver" -port 5951 -root "$TORDENO_STATE/ftroot" > "$TORDENO_STATE/ftserver.out" 2>&1 & fi

for i in $(seq 1 40); do
  listening 2222 && listening 8470 && listening 5951 && { echo "services ready (state: $TORDENO_STATE)"; exit 0; }
  sleep 0.5
done
echo "services did not come up: check $TORDENO_STATE (sshd.log, web.out, ftserver.out)" >&2
exit 1
