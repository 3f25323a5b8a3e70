#!/bin/sh
# Stand-in for APPHEX.bat, the firmware compiler's batch file that the Updater's Make Hex button
# (Debug page) runs: it "builds" the firmware in the root folder given as its argument and leaves
# APPHEX.hex there, with its S1 data records out of address order, as a linker may write them.
# Usage: APPHEX.sh ROOT_FOLDER
cat > "$1/APPHEX.hex" <<'HEX'
S015000041505048455820706C616365686F6C64657281
S11310200102030405060708090A0B0C0D0E0F1034
S11310000102030405060708090A0B0C0D0E0F1054
S11310300102030405060708090A0B0C0D0E0F1024
S11310100102030405060708090A0B0C0D0E0F1044
S9030000FC
HEX
