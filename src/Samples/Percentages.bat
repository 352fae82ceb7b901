@ECHO OFF
SET /P NUM=Enter a number: 
SET /P PERCENT=Enter a percentage: 
SET /A ANSWER=NUM*PERCENT/100
ECHO %PERCENT%%% of %NUM% is %ANSWER%
PAUSE
