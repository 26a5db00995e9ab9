@echo off
rem Loads the default user profile hive so that regedit can edit it.
reg load HKU\DefaultProfile "%SystemDrive%\Users\Default\NTUSER.DAT"
