#!/bin/bash
# Starts (start DIR) or stops (stop DIR) a local OpenSSH server on 127.0.0.1:2222 for the SFTP tests.
# Its user ixlesftp (password ixlesftp) has DIR/home as its home folder. Needs root and openssh-server.
set -e
dir=$2
case "$1" in
start)
  mkdir -p "$dir/home" /run/sshd
  id ixlesftp >/dev/null 2>&1 || useradd -M -s /bin/sh ixlesftp
  usermod -d "$dir/home" ixlesftp
  echo 'ixlesftp:ixlesftp' | chpasswd
  chown -R ixlesftp "$dir/home"
  [ -f "$dir/hostkey" ] || ssh-keygen -q -t ed25519 -N '' -f "$dir/hostkey"
  cat > "$dir/sshd_config" <<CONF
Port 2222
ListenAddress 127.0.0.1
HostKey $dir/hostkey
PidFile $dir/sshd.pid
PasswordAuthentication yes
KbdInteractiveAuthentication no
UsePAM no
AllowUsers ixlesftp
Subsystem sftp internal-sftp
CONF
  /usr/sbin/sshd -f "$dir/sshd_config"
  for i in $(seq 50); do [ -f "$dir/sshd.pid" ] && break; sleep 0.1; done ;;
stop)
  [ -f "$dir/sshd.pid" ] && kill "$(cat "$dir/sshd.pid")" || true
  rm -f "$dir/sshd.pid" ;;
esac
