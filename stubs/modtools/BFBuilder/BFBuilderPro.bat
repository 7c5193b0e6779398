@echo off
rem Stand-in for the new-mod tool: logs that it was started
echo New mod tool started>> BFBuilder\BFBuilderPro.log
