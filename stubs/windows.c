/* Stand-in for the Windows DLLs kernel32 and shell32: the members that src/Module1.vb and
   src/wizard.vb call, built into libkernel32.so and libshell32.so. Settings (see README.md):
   WIZARD_WINDIR, WIZARD_WINVER, WIZARD_OPENER. */
#include <spawn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

extern char **environ;

static const char *setting(const char *name, const char *unset)
{
	const char *value = getenv(name);
	return value && *value ? value : unset;
}

/* Copies the Windows directory into the buffer; its length, or 0 when the buffer is too short. */
int GetWindowsDirectoryA(char *lpBuffer, int nSize)
{
	const char *dir = setting("WIZARD_WINDIR", "C:\\Windows");
	int length = strlen(dir);
	if (length >= nSize)
		return 0;
	strcpy(lpBuffer, dir);
	return length;
}

typedef struct {
	int dwOSVersionInfoSize, dwMajorVersion, dwMinorVersion, dwBuildNumber, dwPlatformId;
	char szCSDVersion[128];
} OSVERSIONINFO;

/* WIZARD_WINVER is "platform.major.minor.build"; current Windows tells such a program 2.6.2.9200. */
short GetVersionExA(OSVERSIONINFO *info)
{
	sscanf(setting("WIZARD_WINVER", "2.6.2.9200"), "%d.%d.%d.%d", &info->dwPlatformId,
		&info->dwMajorVersion, &info->dwMinorVersion, &info->dwBuildNumber);
	info->szCSDVersion[0] = 0;
	return 1;
}

void Sleep(int dwMilliseconds)
{
	usleep(dwMilliseconds * 1000);
}

/* Starts an executable file with its parameters, and hands any other file to the opener. Returns
   at once: 2 when the file isn't there, 31 when nothing could be started, 42 when started. */
int ShellExecuteA(int hwnd, const char *lpOperation, const char *lpFile, const char *lpParameters,
	const char *lpDirectory, int nShowCmd)
{
	char path[4096], parameters[4096], *argv[64];
	int argc = 0;
	pid_t pid;
	snprintf(path, sizeof path, "%s%s%s", lpDirectory && *lpDirectory ? lpDirectory : "",
		lpDirectory && *lpDirectory ? "/" : "", lpFile);
	for (char *c = path; *c; c++)
		if (*c == '\\')
			*c = '/';
	if (access(path, F_OK) != 0)
		return 2;
	if (access(path, X_OK) != 0)
		argv[argc++] = (char *)setting("WIZARD_OPENER", "xdg-open");
	argv[argc++] = path;
	snprintf(parameters, sizeof parameters, "%s", lpParameters ? lpParameters : "");
	for (char *word = strtok(parameters, " "); word && argc < 63; word = strtok(NULL, " "))
		argv[argc++] = word;
	argv[argc] = NULL;
	return posix_spawnp(&pid, argv[0], NULL, NULL, argv, environ) == 0 ? 42 : 31;
}
