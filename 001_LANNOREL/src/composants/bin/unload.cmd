@echo off
rem Unloads the default user profile hive loaded by load.cmd.
reg unload HKU\DefaultProfile
