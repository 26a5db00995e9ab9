/* Shared by the native stand-ins: appends one line to the journal named by $WINHOST_JOURNAL. */
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>

static void journal(const char *fmt, ...)
{
	const char *j = getenv("WINHOST_JOURNAL");
	FILE *f = j ? fopen(j, "a") : NULL;
	va_list a;
	if (!f) return;
	va_start(a, fmt); vfprintf(f, fmt, a); va_end(a);
	fputc('\n', f);
	fclose(f);
}
