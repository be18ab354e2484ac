rem The program writes this file with a byte order mark before this line, which spoils it.
@echo off
cd /d "%~dp0"
move /y data\dist\data.apk data.apk
