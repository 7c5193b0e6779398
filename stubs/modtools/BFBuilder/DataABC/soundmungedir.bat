@echo off
rem Stand-in for Sound Munge DIR: copies ABC.req into _LVL_PC as ABC.lvl
echo Sound Munge DIR of ABC
mkdir _LVL_PC
copy ABC.req _LVL_PC\ABC.lvl
echo Sound Munge DIR done
