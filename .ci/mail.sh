#!/usr/bin/env bash
# The local mail server that Interfases' mail jobs (Correos.Imap, Pop3, Smtp) talk to, from Debian's packages, on 127.0.0.1
# only: dovecot (IMAP with SSL on 993, POP3 with SSL on 995) with the mailboxes prueba/prueba (the README's example)
# and pruebas/pruebas (the tests), each with an inbox and a Sent folder, dominios/dominios (Dominios' mail), and
# postfix (SMTP on 25, STARTTLS, logins checked by dovecot, mail to <mailbox>@localhost handed to dovecot's LMTP).
# The certificate is a self-signed one made here for localhost/127.0.0.1 and added to the
# machine's and Mono's trusted certificates. The example's new mailbox gets two mails (one with an attachment).
# Installs what is missing, configures and (re)starts both.
set -u
need=()
for p in dovecot-imapd dovecot-pop3d dovecot-lmtpd postfix openssl ca-certificates-mono; do
  dpkg -s "$p" >/dev/null 2>&1 || need+=("$p")
done
if [ ${#need[@]} -gt 0 ]; then
  echo "== installing ${need[*]}"
  echo "postfix postfix/main_mailer_type select Local only" | debconf-set-selections
  echo "postfix postfix/mailname string localhost" | debconf-set-selections
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null || { echo "apt-get failed"; exit 1; }
fi

crt=/etc/dovecot/private/brivitia-mail.pem key=/etc/dovecot/private/brivitia-mail.key
if [ ! -f "$crt" ]; then
  mkdir -p /etc/dovecot/private
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=localhost -keyout "$key" -out "$crt" \
    -addext "subjectAltName=DNS:localhost,IP:127.0.0.1" 2>/dev/null || exit 1
  chmod 600 "$key"
  cp "$crt" /usr/local/share/ca-certificates/brivitia-mail.crt
  update-ca-certificates >/dev/null 2>&1
  cert-sync /etc/ssl/certs/ca-certificates.crt >/dev/null 2>&1
fi

# The mailboxes: a password file read by dovecot, mails kept as Maildir under /var/mail/brivitia (user mail).
printf 'prueba:{PLAIN}prueba\npruebas:{PLAIN}pruebas\ndominios:{PLAIN}dominios\n' > /etc/dovecot/brivitia-users
# Only that file: the system users' passdb (PAM) is left out, as 10-auth.conf offers (its failures wait 2 seconds).
sed -i 's/^!include auth-system.conf.ext/#!include auth-system.conf.ext/' /etc/dovecot/conf.d/10-auth.conf
mkdir -p /var/mail/brivitia && chown mail:mail /var/mail/brivitia
cat > /etc/dovecot/local.conf <<EOF
listen = 127.0.0.1
protocols = imap pop3 lmtp
ssl = required
ssl_cert = <$crt
ssl_key = <$key
auth_mechanisms = plain login
passdb {
  driver = passwd-file
  args = scheme=PLAIN username_format=%n /etc/dovecot/brivitia-users
}
userdb {
  driver = static
  args = uid=mail gid=mail home=/var/mail/brivitia/%n
}
first_valid_uid = 8
mail_location = maildir:~/Maildir
namespace inbox {
  mailbox Sent {
    special_use = \Sent
    auto = subscribe
  }
}
service lmtp {
  unix_listener /var/spool/postfix/private/dovecot-lmtp {
    mode = 0600
    user = postfix
    group = postfix
  }
}
service auth {
  unix_listener /var/spool/postfix/private/auth {
    mode = 0660
    user = postfix
    group = postfix
  }
}
EOF

postconf -e "inet_interfaces = 127.0.0.1" "inet_protocols = ipv4" "myhostname = localhost" "mydestination = localhost" \
  "smtpd_tls_cert_file = $crt" "smtpd_tls_key_file = $key" "smtpd_tls_security_level = may" \
  "smtpd_sasl_type = dovecot" "smtpd_sasl_path = private/auth" "smtpd_sasl_auth_enable = yes" \
  "mailbox_transport = lmtp:unix:private/dovecot-lmtp" "local_recipient_maps =" || exit 1
[ -f /etc/aliases.db ] || newaliases

doveadm reload >/dev/null 2>&1 || dovecot </dev/null >/dev/null 2>&1 || exit 1
if postfix status >/dev/null 2>&1; then postfix reload >/dev/null 2>&1; else postfix start </dev/null >/dev/null 2>&1 || exit 1; fi

# Two mails in the example's new mailbox: one from a customer's address, one with an attachment.
if [ ! -d /var/mail/brivitia/prueba/Maildir/cur ]; then
  doveadm mailbox create -u prueba Sent 2>/dev/null
  printf 'From: Ana Gómez <ana@cliente.com>\nTo: prueba@localhost\nSubject: Pedido de turnos\nDate: Mon, 2 Dec 2024 10:30:00 -0300\nContent-Type: text/plain; charset=utf-8\n\nQuisiera reservar la cancha del sábado.\n' |
    doveadm save -u prueba -m INBOX || exit 1
  printf 'From: ventas@zeta.com\nTo: prueba@localhost\nSubject: Factura\nDate: Tue, 3 Dec 2024 09:00:00 -0300\nMIME-Version: 1.0\nContent-Type: multipart/mixed; boundary=b1\n\n--b1\nContent-Type: text/plain\n\nAdjuntamos la factura.\n--b1\nContent-Type: application/pdf; name=factura.pdf\nContent-Disposition: attachment; filename=factura.pdf\nContent-Transfer-Encoding: base64\n\nJVBERi0xLjQKJSVFT0YK\n--b1--\n' |
    doveadm save -u prueba -m INBOX || exit 1
fi
for i in $(seq 1 20); do
  (exec 3<>/dev/tcp/127.0.0.1/993) 2>/dev/null && (exec 3<>/dev/tcp/127.0.0.1/25) 2>/dev/null && exit 0
  sleep 0.5
done
echo "mail server not listening on 127.0.0.1:993 and :25"; exit 1
