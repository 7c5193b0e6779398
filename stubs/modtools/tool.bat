@echo off
rem Stand-in for a tool of the tool list: logs that it was opened
echo Tool opened>> tool.log
