@ECHO OFF
ECHO Hello, I am your computer.
SET /P NAME=What is your name? 
ECHO Nice to meet you, %NAME%!
SET /P MOOD=How are you today? 
ECHO Thanks for telling me you are %MOOD%, %NAME%.
PAUSE
