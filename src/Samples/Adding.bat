@ECHO OFF
SET /P NUM1=Enter the first number: 
SET /P NUM2=Enter the second number: 
SET /A ANSWER=NUM1+NUM2
ECHO %NUM1% + %NUM2% = %ANSWER%
PAUSE
