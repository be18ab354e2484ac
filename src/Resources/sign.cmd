rem The program writes this file with a byte order mark before this line, which spoils it.
@echo off
cd /d "%~dp0"
java -jar signapk.jar testkey.x509.pem testkey.pk8 data.apk signing.apk
rem Learn_C.signed.apk appears only whole, since the program copies it once it is there.
move /y signing.apk Learn_C.signed.apk
