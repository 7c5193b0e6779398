@echo off
rem Stand-in for Standard Munge: copies ABC.req into _LVL_PC as ABC.lvl
echo Standard Munge of ABC
mkdir _LVL_PC
copy ABC.req _LVL_PC\ABC.lvl
echo Standard Munge done
