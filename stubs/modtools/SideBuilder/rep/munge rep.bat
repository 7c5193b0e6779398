@echo off
rem Stand-in for Side Munge: copies rep.req into _LVL_PC as rep.lvl
echo Side Munge of rep
mkdir _LVL_PC
copy rep.req _LVL_PC\rep.lvl
echo Side Munge done
