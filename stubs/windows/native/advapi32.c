/* Stands for advapi32.dll (found by Mono as libadvapi32.so): the token calls that enable the shutdown
 * privilege succeed as they do for an administrator on Windows. */
#include <string.h>

long OpenProcessToken(void *process, unsigned int access, void **token)
{
	if (token) *token = (void *)4;	/* a handle value; nothing else reads it */
	return 1;
}

/* The LUID Windows gives SeShutdownPrivilege is 19. */
long LookupPrivilegeValueA(const char *system, const char *name, long long *luid)
{
	if (luid) *luid = 19;
	return 1;
}

long LookupPrivilegeValueW(const void *system, const void *name, long long *luid)
{
	return LookupPrivilegeValueA(NULL, NULL, luid);
}

long LookupPrivilegeValue(const char *system, const char *name, long long *luid)
{
	return LookupPrivilegeValueA(system, name, luid);
}

long AdjustTokenPrivileges(void *token, int disableAll, void *newState, unsigned int length, void *prev, void *returnLength)
{
	return 1;
}
