@echo off
rem Stand-in for the localization editor: logs that it was opened
echo Localization editor opened>> localize.log
