@ECHO OFF
ECHO Ultimate Calculator
ECHO.
SET /P NUM1=Enter the first number: 
SET /P NUM2=Enter the second number: 
ECHO 1. Add
ECHO 2. Subtract
ECHO 3. Multiply
ECHO 4. Divide
SET /P OP=Choose 1, 2, 3 or 4: 
IF "%OP%"=="1" SET /A ANSWER=NUM1+NUM2
IF "%OP%"=="2" SET /A ANSWER=NUM1-NUM2
IF "%OP%"=="3" SET /A ANSWER=NUM1*NUM2
IF "%OP%"=="4" SET /A ANSWER=NUM1/NUM2
ECHO.
ECHO The answer is %ANSWER%
PAUSE
