@echo off
rem Stand-in for 64 Bit Munge: copies ABC.req into _LVL_PC as ABC.lvl
echo 64 Bit Munge of ABC
mkdir _LVL_PC
copy ABC.req _LVL_PC\ABC.lvl
echo 64 Bit Munge done
