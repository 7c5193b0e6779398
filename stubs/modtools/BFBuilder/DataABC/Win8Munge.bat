@echo off
rem Stand-in for Windows 8 Munge: copies ABC.req into _LVL_PC as ABC.lvl
echo Windows 8 Munge of ABC
mkdir _LVL_PC
copy ABC.req _LVL_PC\ABC.lvl
echo Windows 8 Munge done
