rem The program writes this file with a byte order mark before this line, which spoils it.
@echo off
cd /d "%~dp0"
rem The template's resource table points at the launcher icons in the -v4 folders.
mkdir res\drawable-ldpi-v4 res\drawable-mdpi-v4 res\drawable-hdpi-v4 res\drawable-xhdpi-v4
copy /y res\drawable-ldpi\ic_launcher.png res\drawable-ldpi-v4\ic_launcher.png
copy /y res\drawable-mdpi\ic_launcher.png res\drawable-mdpi-v4\ic_launcher.png
copy /y res\drawable-hdpi\ic_launcher.png res\drawable-hdpi-v4\ic_launcher.png
copy /y res\drawable-xhdpi\ic_launcher.png res\drawable-xhdpi-v4\ic_launcher.png
7za.exe a -tzip data.apk assets res
call sign.cmd
