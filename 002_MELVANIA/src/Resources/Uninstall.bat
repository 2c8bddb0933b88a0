@echo off
rem Uninstaller that Setup places in the install folder: removes the install's registry entries and its folder.
reg delete "HKLM\SOFTWARE\RallaLin" /f
reg delete "HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\RallaLin Recorder" /f
cd /d "%TEMP%"
rmdir /s /q "%~dp0"
