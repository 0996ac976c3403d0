"""Stand-in for the program's own fonts Y14.5-2018.ttf and WeldSymbols.ttf, which can't be had:
writes copies of Debian's DejaVu Sans renamed to those families into the folder given."""
import sys
from fontTools.ttLib import TTFont

for family in ("Y14.5-2018", "WeldSymbols"):
    font = TTFont("/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf")
    names = font["name"]
    names.names = [n for n in names.names if n.nameID not in (16, 17, 21, 22)]
    for nameID, text in ((1, family), (2, "Regular"), (3, family), (4, family), (6, family)):
        names.setName(text, nameID, 3, 1, 0x409)
        names.setName(text, nameID, 1, 0, 0)
    font.save(f"{sys.argv[1]}/{family}.ttf")
