/*
 * Stand-in for Windows CE's coredll.dll, built with gcc as libcoredll.so, with the calls that the
 * program makes of the device's system: processes are this machine's own, the user's locale is
 * kept in a small file (COREDLL_LCID_FILE, else ~/.coredll_lcid; 1033 while none is kept), and a
 * reset ends the process as the device's warm boot would.
 */
#include <signal.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <unistd.h>

#define POWER_STATE_RESET 0x00800000
#define ERROR_NOT_SUPPORTED 50

void *OpenProcess(uint32_t access, int inherit, uint32_t processId)
{
	if (processId == 0 || kill((pid_t)processId, 0) != 0)
		return NULL;
	return (void *)(intptr_t)processId;
}

int TerminateProcess(void *process, uint32_t exitCode)
{
	return kill((pid_t)(intptr_t)process, SIGKILL) == 0;
}

int CloseHandle(void *handle)
{
	return 1;
}

static const char *lcid_file(void)
{
	static char path[4096];
	const char *file = getenv("COREDLL_LCID_FILE");

	if (file != NULL)
		return file;
	snprintf(path, sizeof path, "%s/.coredll_lcid", getenv("HOME") != NULL ? getenv("HOME") : ".");
	return path;
}

uint32_t GetUserDefaultLCID(void)
{
	uint32_t lcid = 1033;
	FILE *file = fopen(lcid_file(), "r");

	if (file != NULL) {
		fscanf(file, "%u", &lcid);
		fclose(file);
	}
	return lcid;
}

int SetUserDefaultLCID(uint32_t lcid)
{
	FILE *file = fopen(lcid_file(), "w");

	if (file == NULL)
		return 0;
	fprintf(file, "%u\n", lcid);
	return fclose(file) == 0;
}

uint32_t SetSystemPowerState(const void *state, uint32_t stateFlags, uint32_t options)
{
	if ((stateFlags & POWER_STATE_RESET) == 0)
		return ERROR_NOT_SUPPORTED;
	fprintf(stderr, "coredll: SetSystemPowerState(POWER_STATE_RESET): the device warm-boots\n");
	_exit(0);
}
