# Starts what the program needs on this machine, for start.sh and tests/run.sh (source it):
# a display (Xvfb) when none is set, the PDF printer (Debian's CUPS with cups-pdf, which writes
# each printout into ~/PDF), and the FTP stand-in (stubs/ftpserver.py) on 127.0.0.1:2121, serving
# BELTATO_FTP (by default ~/beltato-ftp).
stubs=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:99
  pgrep -x Xvfb >/dev/null || { Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 2; }
fi
if ! lpstat -d 2>/dev/null | grep -q PDF; then
  pgrep -x cupsd >/dev/null || { cupsd; sleep 2; }
  lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E 2>/dev/null
  lpadmin -d PDF
fi
export MONO_IOMAP=all LANG=pt_BR.UTF-8
export BELTATO_FTP=${BELTATO_FTP:-$HOME/beltato-ftp}
if ! pgrep -f stubs/ftpserver.py >/dev/null; then
  mkdir -p "$BELTATO_FTP"
  /usr/bin/python3 "$stubs/ftpserver.py" "$BELTATO_FTP" 2121 >/dev/null 2>&1 &
  sleep 1
fi
