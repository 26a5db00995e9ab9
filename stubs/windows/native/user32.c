/* Stands for user32.dll (found by Mono as libuser32.so): ExitWindowsEx and BlockInput write their
 * call to the journal and succeed, as they do for an administrator on Windows. */
#include "journal.h"

long ExitWindowsEx(unsigned int flags, unsigned int reason)
{
	journal("ExitWindowsEx %u %u", flags, reason);
	return 1;
}

long BlockInput(long block)
{
	journal("BlockInput %d", (int)block);
	return 1;
}
