#!/usr/bin/env bash
# プリンターの代わり: CUPS を起こし、cups-pdf のキュー PDF を既定にする。印刷は ~/PDF に PDF で出る。
lpstat -r 2>/dev/null | grep -q "is running" || cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
lpstat -d 2>/dev/null | grep -q PDF || {
  lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
  lpadmin -d PDF
}
