rem The program writes this file with a byte order mark before this line, which spoils it.
@echo off
cd /d "%~dp0"
rem Built under another name, so that move.cmd never finds the APK half written.
java -jar apktool.jar b data -o building.apk
mkdir data\dist
move /y building.apk data\dist\data.apk
