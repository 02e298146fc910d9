#!/usr/bin/env bash
# Installs (Debian packages) and starts the local services the jobs talk to, on 127.0.0.1 only:
# sshd (SFTP, port 22), an FTP server (port 2121), an SMTP sink (port 2525, keeps each message
# in /srv/kunden/mail), CUPS with the cups-pdf printer "PDF", the price-service stand-in (port 8089)
# and an X display :99 with a window manager.
# Running it twice is harmless.
set -e
cd "$(dirname "$0")"
pkgs="mono-complete locales openssh-server python3-pyftpdlib python3-aiosmtpd cups printer-driver-cups-pdf xvfb sqlite3 poppler-utils"
missing=$(for p in $pkgs openbox; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
    apt-get update -q >/dev/null
    DEBIAN_FRONTEND=noninteractive apt-get install -y -q $pkgs >/dev/null
    DEBIAN_FRONTEND=noninteractive apt-get install -y -q --no-install-recommends openbox >/dev/null
fi

# The program runs in German (de_DE.UTF-8); its text files are read in that locale's encoding
locale -a 2>/dev/null | grep -qi '^de_DE.utf8' || { sed -i 's/^# *de_DE.UTF-8/de_DE.UTF-8/' /etc/locale.gen; locale-gen >/dev/null; }

# SFTP: user kunde with the password SftpSession sends
id kunde >/dev/null 2>&1 || useradd -m -s /bin/sh kunde
echo 'kunde:SFTP_PASSWORD_PLACEHOLDER' | chpasswd
mkdir -p /srv/kunden/sftp /srv/kunden/ftp /srv/kunden/mail/tmp /srv/kunden/mail/new /srv/kunden/mail/cur /run/sshd
chown kunde /srv/kunden/sftp
pgrep -x sshd >/dev/null || /usr/sbin/sshd -o ListenAddress=127.0.0.1 -o PasswordAuthentication=yes

# FTP: user ftpkunde with the password FtpClient sends
pgrep -f pyftpdlib >/dev/null || nohup /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 2121 -u ftpkunde -P '<FTP_PASSWORD>' \
    -d /srv/kunden/ftp -w >/var/log/kunden-ftp.log 2>&1 &

# SMTP sink
pgrep -f 'aiosmtpd' >/dev/null || nohup /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 \
    -c aiosmtpd.handlers.Mailbox /srv/kunden/mail >/var/log/kunden-smtp.log 2>&1 &

# Printer: cups-pdf as "PDF"
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
for i in $(seq 20); do lpstat -r >/dev/null 2>&1 && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpadmin -d PDF

# Price service stand-in
if ! pgrep -f Preisdienst.exe >/dev/null; then
    dotnet build stubs/Preisdienst/Preisdienst.vbproj -c Release -nologo -v q >/dev/null
    nohup mono stubs/Preisdienst/bin/Release/net48/Preisdienst.exe 8089 >/var/log/kunden-preis.log 2>&1 &
fi

# Display, and a window manager so that forms are activated
pgrep -x Xvfb >/dev/null || nohup Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
for i in $(seq 20); do [ -e /tmp/.X11-unix/X99 ] && break; sleep 0.5; done
pgrep -x openbox >/dev/null || DISPLAY=:99 nohup openbox >/dev/null 2>&1 &
sleep 1
