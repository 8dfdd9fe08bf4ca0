#!/bin/bash
# Stand-in for the Windows installer of ＨＳ面積・展開図２ (not the installer itself).
# It writes, into the current user's registry as Mono keeps it (~/.mono/registry), the install
# values that nothing in the program writes: the install folder and which of Excel / HO_CAD are
# present, and creates the keys Software\snd\ten2 and Software\obrator\ten2, empty.
# It also makes the program's data folder C:\HS展開データ the way Mono sees it (MONO_IOMAP=all
# keeps "C:" as a folder name): C:/HS展開データ inside the program's folder, which the program
# is started from.
# It writes no licence value (仮PassNO, 本PassNO, HPNO, KPNO, EndDay): the program starts in
# its sample state. Values the program itself wrote stay as they are.
set -e
root="$(cd "$(dirname "$0")/.." && pwd)"
app="${1:-$root/src/bin/Debug/net48}"
reg="$HOME/.mono/registry/CurrentUser/software"
mkdir -p "$app/C:/HS展開データ" "$reg/obtarix office/tenkaizu2" "$reg/snd/ten2" "$reg/obrator/ten2"
vals="$reg/obtarix office/tenkaizu2/values.xml"
[ -f "$vals" ] || echo '<values>
</values>' > "$vals"
APP="$app" perl -0pi -e 's#<value name="(appPass|EXL|HOC|HOCpao)"\s*type="string">[^<]*</value>\s*##g;
  s#<values>\s*#<values>\n<value name="appPass" type="string">$ENV{APP}</value>\n<value name="EXL" type="string">1</value>\n<value name="HOC" type="string">1</value>\n<value name="HOCpao" type="string">1</value>\n#' "$vals"
