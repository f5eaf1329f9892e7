@echo off
rem StreamDriver: copies the component's content to the flat release folder.
xcopy /Y /I "%~dp0Resources\*.*" "%_FLATRELEASEDIR%\"
