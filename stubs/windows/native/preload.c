/* Stands for Windows itself where Mono asks Linux (LD_PRELOAD, active in mono processes only):
 * - uname() reports Windows 10's release 10.0.19045, so Environment.OSVersion reads 10.0, or the release
 *   that WINHOST_WINVER gives for the run (e.g. 6.3.9600 for Windows 8.1);
 * - a program started by Process.Start or Shell is found the way CreateProcess/ShellExecute find it:
 *   an unquoted path with spaces that Mono cut at the first space (C:\Program Files\7-Zip\7z.exe x ...)
 *   is joined again token by token until an existing file is met; a .cmd/.bat file runs through the
 *   cmd.exe stand-in as `cmd.exe /C file args`; a script without the exec bit (Windows has none) runs
 *   through the interpreter its #! line names; a folder, a URL or an ms-settings: URI opens through the
 *   xdg-open stand-in (Mono 6.8's ShellExecute never reaches its own xdg-open fallback). */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <dirent.h>
#include <errno.h>
#include <fcntl.h>
#include <limits.h>
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>
#include <sys/utsname.h>
#include <unistd.h>

#define REAL(name) static __typeof__(name) *real; if (!real) real = dlsym(RTLD_NEXT, #name)

static int in_mono(void)
{
	static int v = -1;
	if (v < 0) {
		char b[PATH_MAX]; ssize_t n = readlink("/proc/self/exe", b, sizeof b - 1);
		b[n > 0 ? n : 0] = 0;
		const char *s = strrchr(b, '/');
		v = strncmp(s ? s + 1 : b, "mono", 4) == 0;
	}
	return v;
}

int uname(struct utsname *u)
{
	REAL(uname);
	int r = real(u);
	if (r == 0 && in_mono())
		snprintf(u->release, sizeof u->release, "%s", getenv("WINHOST_WINVER") ? getenv("WINHOST_WINVER") : "10.0.19045");
	return r;
}

static int is_file(const char *p)
{
	REAL(stat);
	struct stat st;
	return real(p, &st) == 0 && S_ISREG(st.st_mode);
}

static int is_batch(const char *p)
{
	size_t n = strlen(p);
	return n > 4 && (!strcasecmp(p + n - 4, ".cmd") || !strcasecmp(p + n - 4, ".bat"));
}

static int is_script(const char *p)
{
	char b[2] = {0};
	FILE *f = fopen(p, "r");
	if (f) { if (fread(b, 1, 2, f) != 2) b[0] = 0; fclose(f); }
	return b[0] == '#' && b[1] == '!';
}

static int is_dir(const char *p)
{
	REAL(stat);
	struct stat st;
	return real(p, &st) == 0 && S_ISDIR(st.st_mode);
}

/* Mono's PATH search for a URL or ms-settings: URI meets it as "<stubs/windows/bin>/<uri>". */
static const char *uri(const char *p)
{
	const char *bin = getenv("WINHOST_BIN");
	size_t n = bin ? strlen(bin) : 0;
	if (!n || strncmp(p, bin, n) || p[n] != '/' || !strchr(p + n + 1, ':') || strchr(p + n + 1, ':') == p + n + 1)
		return NULL;
	return p + n + 1;
}

/* The program path Mono cut at a space: "<dir>/Program" when <dir> holds "Program Files". */
static int is_cut(const char *p)
{
	char d[PATH_MAX]; const char *s = strrchr(p, '/'); int found = 0;
	if (!s || strlen(p) >= sizeof d) return 0;
	memcpy(d, p, s - p); d[s - p] = 0; s++;
	DIR *dir = opendir(*d ? d : "/");
	for (struct dirent *e; dir && !found && (e = readdir(dir));)
		found = !strncmp(e->d_name, s, strlen(s)) && e->d_name[strlen(s)] == ' ';
	if (dir) closedir(dir);
	return found;
}

/* Mono checks a program with access() and then stat(), which must see a regular file: the stat()
 * that follows an access() answered here for a cut path, a folder or a URI is answered so. */
static __thread char armed[PATH_MAX];

static int access_real(const char *p, int mode)
{
	REAL(access);
	return real(p, mode);
}

int access(const char *p, int mode)
{
	int r = access_real(p, mode);
	if (!in_mono())
		return r;
	if (r == 0 ? (mode & X_OK) && is_dir(p) : !is_file(p) && (is_cut(p) || uri(p))) {
		snprintf(armed, sizeof armed, "%s", p);
		return 0;
	}
	if (r != 0 && is_file(p) && (mode & X_OK) && (is_batch(p) || is_script(p)) && access_real(p, R_OK) == 0)
		return 0;
	return r;
}

/* Mono's Environment.SystemDirectory is empty, so "<SystemDirectory>\drivers\etc\hosts" reaches the
 * file calls as "/drivers/etc/hosts": open, stat and lstat find it in %SystemRoot%\System32, as Windows does. */
static const char *sys32(const char *p, char *b)
{
	const char *root = getenv("SystemRoot");
	if (!root || strncmp(p, "/drivers/", 9) || !in_mono())
		return p;
	snprintf(b, PATH_MAX, "%s/System32%s", root, p);
	return b;
}

int open(const char *p, int flags, ...)
{
	REAL(open);
	char b[PATH_MAX]; va_list a;
	va_start(a, flags); mode_t mode = va_arg(a, mode_t); va_end(a);
	return real(sys32(p, b), flags, mode);
}

int lstat(const char *p, struct stat *st)
{
	REAL(lstat);
	char b[PATH_MAX];
	return real(sys32(p, b), st);
}

int stat(const char *p, struct stat *st)
{
	REAL(stat);
	char b[PATH_MAX];
	int r = real(sys32(p, b), st);
	if (in_mono() && *armed && !strcmp(p, armed)) {
		*armed = 0;
		memset(st, 0, sizeof *st);
		st->st_mode = S_IFREG | 0755;
		return 0;
	}
	return r;
}

int execve(const char *path, char *const argv[], char *const envp[])
{
	REAL(execve);
	static char tool[PATH_MAX];
	char prog[PATH_MAX], interp[PATH_MAX], *nargv[256], *arg;
	const char *bin = getenv("WINHOST_BIN");
	int i = 1, n = 0;
	if (!in_mono() || !argv[0] || !bin)
		return real(path, argv, envp);
	snprintf(prog, sizeof prog, "%s", uri(path) ? uri(path) : path);
	if (uri(path) || is_dir(prog)) {	/* as ShellExecute opens it: through the xdg-open stand-in */
		snprintf(tool, sizeof tool, "%s/xdg-open", bin);
		nargv[n++] = tool;
	} else {
		for (; argv[i] && !is_file(prog); i++) {
			size_t l = strlen(prog);
			snprintf(prog + l, sizeof prog - l, " %s", argv[i]);
			for (char *c = prog + l; *c; c++) if (*c == '\\') *c = '/';
		}
		if (!is_file(prog))
			return real(path, argv, envp);
		if (is_batch(prog)) {
			snprintf(tool, sizeof tool, "%s/cmd.exe", bin);
			nargv[n++] = tool; nargv[n++] = "/C";
		} else if (access_real(prog, X_OK) != 0) {
			FILE *f = fopen(prog, "r");
			if (!f || !fgets(interp, sizeof interp, f) || strncmp(interp, "#!", 2)) {
				if (f) fclose(f);
				return real(path, argv, envp);
			}
			fclose(f);
			interp[strcspn(interp, "\r\n")] = 0;
			nargv[n++] = strtok(interp + 2, " \t");
			if ((arg = strtok(NULL, "")))
				nargv[n++] = arg;
		}
	}
	nargv[n++] = prog;
	for (; argv[i] && n < 255; i++)
		nargv[n++] = argv[i];
	nargv[n] = NULL;
	return real(nargv[0], nargv, envp);
}
