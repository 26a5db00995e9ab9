@echo off
rem Turns the Get-AppxPackage output List_Mapps0.txt into List_Mapps.txt, the list the kit reads.
type List_Mapps0.txt > List_Mapps.txt
