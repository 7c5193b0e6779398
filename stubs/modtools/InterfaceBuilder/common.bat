@echo off
rem Stand-in for Interface Munge: copies common.req into _LVL_PC as common.lvl
echo Interface Munge of common
mkdir _LVL_PC
copy common.req _LVL_PC\common.lvl
echo Interface Munge done
