#!/usr/bin/env bash
# layout.sh DIR [--force]
#
# Lays out the data folder the four programs run in: every database the code opens, created
# from the schema files next to this script with sqlite3, under the exact name the code uses,
# plus the folders the code looks for. Needs only bash and sqlite3 (3.35 or later, for DROP COLUMN).
# It does not place the built programs.
#
# Under Mono without MONO_IOMAP a Windows path such as C:\DraraFen\Path.mdb is ONE file of that
# literal name (backslashes included) in the working folder, so the programs are started with
# DIR as their working folder and the files below are named literally, e.g. "DIR/C:\DraraFen\Path.mdb".
#
# DIR must be absent or empty; with --force an existing layout is recreated: each file and folder
# this script makes is removed and made again, anything else in DIR (programs, test files) is kept.
#
# Files laid out (names are literal, relative to DIR):
#   C:\DraraFen\Path.mdb                                            Path.sql (one seed row)
#   C:\DraraFen\DraraFenData.mdb                                    DraraFenData.sql (ProgramSettings row)
#   C:\DraraFen\DraraFenH.mdb                                       DraraFenData.sql's tables, then DraraFenH.sql
#                                                                   (where the history tables differ)
#   C:\DraraFen\DraraFenO.mdb                                       DraraFenData.sql's tables named on its db line,
#                                                                   then DraraFenO.sql (hand-over rows, sync lists)
#   C:\DraraFen\DraraFenW.mdb, C:\DraraFen\DraraFenM.mdb            copies of DraraFenO.mdb (DraraFen recopies
#                                                                   them from O at every start)
#   C:\DraraFen\Application\Application Files\RPDB\rpssystem.mdb    rpssystem.sql (no rows)
#   C:\DraraFen\XMLImport.mdb                                       XMLImport.sql
#   C:\DraraFen\ExportLocate.mdb                                    ExportLocate.sql (no table; MelvaNex makes it)
#   C:\DraraFen\QueryDB.mdb, C:\DraraFen\Query2DB.mdb               QueryDB.sql (empty)
#   C:\DraraFen\zipcodes.mdb                                        zipcodes.sql (States rows)
#   C:\DraraFen\Contact1.mdb, C:\DraraFen\Contact2.mdb              Contact.sql
#   C:\PowerDialer\Database\Contact1.mdb                            PowerDialerContact1.sql
#   online/template.db       the online company database: DraraFenData.sql without its seed rows
#   online/appdata.db        the Maryland data server database: MarylandData.sql (not in sqloledb.map)
#   sqloledb.map             online servers for the OleDb stand-in: none on a fresh install
# Folders (literal names):
#   c:\drarafen\application\application files   FrmSplashScreen.vb:67-81 treats its absence (Dir) as the
#                                               first run on the machine: shortcuts, Crystal download, dialogs
#   C:\DraraFen\Monthly, C:\DraraFen\PDF Statements   where statements are exported (FrmOwedCreditors,
#                                               FrmAccount.UserDefined); the file names are literal too, e.g.
#                                               "C:\DraraFen\PDF Statements\Name.pdf" in DIR
#
set -euo pipefail

usage() { echo "usage: $0 DIR [--force]" >&2; exit 2; }
[ $# -ge 1 ] || usage
DIR=$1; FORCE=0
[ "${2:-}" = "--force" ] && FORCE=1
[ $# -le 2 ] || usage
command -v sqlite3 >/dev/null || { echo "$0: sqlite3 not found" >&2; exit 1; }

HERE=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$DIR"
DIR=$(cd "$DIR" && pwd)

if [ -n "$(ls -A "$DIR")" ] && [ $FORCE -eq 0 ]; then
    echo "$0: $DIR is not empty; use --force to recreate the layout in it" >&2
    exit 1
fi

# main_tables all | TABLE...: DraraFenData.sql's part above its seed rows (all its tables), or the named tables.
main_tables() {
    sed '/^-- SEED ROWS/,$d' "$HERE/DraraFenData.sql" |
        awk -v names=" $* " 'names == " all " { print; next }
                             /^CREATE TABLE / { keep = index(names, " " $3 " ") > 0 }
                             keep { print } /^\);/ { keep = 0 }'
}

# db NAME SCHEMA [all | TABLE...]: (re)create database file NAME (relative to DIR) from schema file SCHEMA,
# after all of DraraFenData.sql's tables or the named ones.
db() {
    local f="$DIR/$1" schema=$2
    shift 2
    rm -f "$f" "$f-journal"
    { [ $# -eq 0 ] || main_tables "$@"; cat "$HERE/$schema"; } | sqlite3 -bail "$f"
    sqlite3 "$f" 'PRAGMA user_version = 0;'   # writes the header even when the schema has no table
}

db 'C:\DraraFen\Path.mdb'                                          Path.sql
db 'C:\DraraFen\DraraFenData.mdb'                                  DraraFenData.sql
db 'C:\DraraFen\DraraFenH.mdb'                                     DraraFenH.sql all
db 'C:\DraraFen\DraraFenO.mdb'                                     DraraFenO.sql CompanyInfo Courts_Sheriffs \
    Creditors DebtorIndex DebtorLetters Debtors DefinedFields Garnishees Garnishments Judgment LetterTable \
    Name4Court NonScheduledLetters OtherAddresses Payment1 Payment2 Status MonthlyDetailTable MonthlyStatementsTable
db 'C:\DraraFen\Application\Application Files\RPDB\rpssystem.mdb'  rpssystem.sql
db 'C:\DraraFen\XMLImport.mdb'                                     XMLImport.sql
db 'C:\DraraFen\ExportLocate.mdb'                                  ExportLocate.sql
db 'C:\DraraFen\QueryDB.mdb'                                       QueryDB.sql
db 'C:\DraraFen\Query2DB.mdb'                                      QueryDB.sql
db 'C:\DraraFen\zipcodes.mdb'                                      zipcodes.sql
db 'C:\DraraFen\Contact1.mdb'                                      Contact.sql
db 'C:\DraraFen\Contact2.mdb'                                      Contact.sql
db 'C:\PowerDialer\Database\Contact1.mdb'                          PowerDialerContact1.sql

for w in 'C:\DraraFen\DraraFenW.mdb' 'C:\DraraFen\DraraFenM.mdb'; do
    rm -f "$DIR/$w" "$DIR/$w-journal"
    cp "$DIR/C:\DraraFen\DraraFenO.mdb" "$DIR/$w"
done

mkdir -p "$DIR/online"
rm -f "$DIR/online/template.db" "$DIR/online/appdata.db"
main_tables all | sqlite3 -bail "$DIR/online/template.db"
sqlite3 -bail "$DIR/online/appdata.db" < "$HERE/MarylandData.sql"

cat > "$DIR/sqloledb.map" <<'EOF'
# sqloledb.map: the online servers the OleDb stand-in (stubs/OleDb) can reach.
#
# A connection string "Provider=sqloledb; Data Source=HOST; Initial Catalog=DB; ..." opens the SQLite
# file named on the line
#     HOST/DB=path
# (HOST and DB as in the connection string, matched without regard to case; path relative to this
# folder, the programs' working folder, or absolute). Lines starting with # or ; and blank lines are
# ignored. No line for a server means the connection fails as an unreachable SQL Server does.
#
# A fresh install has no online database registered, so no line is active. To register online
# database n for a test: copy online/template.db to e.g. online/company1.db, add a line
# "server.example/company1=online/company1.db", and store the matching connection string in
# rpssystem.mdb (RPSUsers.ConnectStringn / OnlineDBInfo.DBConnection) in the test's fixture.
# The Maryland data server that MelvaNex's MD screens use (hard-coded in RecoveryModule.vb:371) would be:
#   dbserver.example/appdata=online/appdata.db
EOF

for d in 'c:\drarafen\application\application files' 'C:\DraraFen\Monthly' 'C:\DraraFen\PDF Statements'; do
    mkdir -p "$DIR/$d"
done

echo "laid out $DIR"
