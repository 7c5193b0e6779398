@echo off
rem Stand-in for the mod's clean: removes the munged output
echo Clean of ABC
rmdir /s /q _LVL_PC
echo Clean done
