@echo off
rem Stand-in for Side Munge: copies imp.req into _LVL_PC as imp.lvl
echo Side Munge of imp
mkdir _LVL_PC
copy imp.req _LVL_PC\imp.lvl
echo Side Munge done
