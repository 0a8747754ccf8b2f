#!/usr/bin/env python3
"""Prepares what the message system reads at its start, for the local MariaDB (scripts/mariadb.sh):
slf06.slf (time shift), slf10.slf and slf20.slf in the program's own vCopy file format (each byte
shifted by the key's character code), and the school's name and the librarian in the catalog's
local database (table InfoOU), as the catalog would have left them.
Usage: scripts/chat-settings.py [SCHOOL] [LIBRARIAN]"""
import os, sqlite3, sys

top = os.path.dirname(os.path.dirname(os.path.abspath(__file__)))
base = os.path.join(os.path.expanduser("~"), ".local", "share", "SchoolLibray")
settings, tmp, log = (os.path.join(base, d) for d in ("Settings", "tmp", "Logs"))
run_db = os.path.join(base, "Data", "Run", "SchLibDBWrk.sldb")
# The catalog takes this 50-character key from its licence data (vKeyData(19)); any value
# serves the chat as long as slf10 and slf20 agree.
key = "ChatBiblioSettingsKeyOnThisMachine0123456789abcdef"
conn = "server=127.0.0.1;port={};User Id={};password={};database={};charset=utf8mb4".format(
    os.environ.get("DB_PORT", "3306"), os.environ.get("DB_NAME", "schlib"),
    os.environ.get("DB_PASS", "schlib"), os.environ.get("DB_NAME", "schlib"))

def vcopy(keytext, data):
    return bytes((b + ord(keytext[i % len(keytext)])) % 256 for i, b in enumerate(data))

def lines(*ls):
    return "\ufeff".encode() + "".join(l + "\n" for l in ls).encode()

for d in (settings, tmp, log, os.path.dirname(run_db)):
    os.makedirs(d, exist_ok=True)
with open(os.path.join(settings, "slf06.slf"), "wb") as f:
    f.write(lines("0"))
# FormGeneral (mnuChat) writes characters 18-38, 39-50 and 1-17 of the key, in that order.
with open(os.path.join(settings, "slf10.slf"), "wb") as f:
    f.write(vcopy("compromateSQL", lines(key[17:38], key[38:], key[:17])))
with open(os.path.join(settings, "slf20.slf"), "wb") as f:
    f.write(vcopy(key, lines(conn)))
school = sys.argv[1] if len(sys.argv) > 1 else "School No. 1"
librarian = sys.argv[2] if len(sys.argv) > 2 else "Librarian"
db = sqlite3.connect(run_db)
if not db.execute("SELECT name FROM sqlite_master WHERE name='InfoOU'").fetchone():
    with open(os.path.join(top, "002_SchoolLibrayCatalog", "db", "local", "TMPLNEWDB.sql"), encoding="utf-8") as f:
        db.executescript(f.read())
db.execute("DELETE FROM InfoOU")
db.execute("INSERT INTO InfoOU (shortnameou, bibzavfio) VALUES (?, ?)", (school, librarian))
db.commit()
print("chat settings written to", settings)
