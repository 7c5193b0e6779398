@echo off
rem Stand-in for Windows 7 Munge: copies ABC.req into _LVL_PC as ABC.lvl
echo Windows 7 Munge of ABC
mkdir _LVL_PC
copy ABC.req _LVL_PC\ABC.lvl
echo Windows 7 Munge done
