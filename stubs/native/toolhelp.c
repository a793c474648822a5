/*
 * Stand-in for Windows CE's toolhelp.dll, built with gcc as libtoolhelp.so: a process snapshot
 * lists this machine's own processes from /proc (id, parent, thread count and name).
 */
#include <dirent.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define MAX_PATH 260

typedef struct {
	uint32_t dwSize;
	uint32_t cntUsage;
	uint32_t th32ProcessID;
	uint32_t th32DefaultHeapID;
	uint32_t th32ModuleID;
	uint32_t cntThreads;
	uint32_t th32ParentProcessID;
	int32_t pcPriClassBase;
	uint32_t dwFlags;
	uint16_t szExeFile[MAX_PATH];
	uint32_t th32MemoryBase;
	uint32_t th32AccessKey;
} PROCESSENTRY32;

typedef struct {
	PROCESSENTRY32 *entries;
	int count;
	int next;
} SNAPSHOT;

/* Fills one entry from /proc/<pid>/status; 0 when the process is gone. */
static int read_process(const char *pid, PROCESSENTRY32 *entry)
{
	char path[64], line[512];
	FILE *status;
	int i;

	snprintf(path, sizeof path, "/proc/%s/status", pid);
	status = fopen(path, "r");
	if (status == NULL)
		return 0;
	memset(entry, 0, sizeof *entry);
	while (fgets(line, sizeof line, status) != NULL) {
		if (strncmp(line, "Name:\t", 6) == 0) {
			line[strcspn(line, "\n")] = '\0';
			for (i = 0; line[6 + i] != '\0' && i < MAX_PATH - 1; i++)
				entry->szExeFile[i] = (unsigned char)line[6 + i];
		}
		sscanf(line, "Pid: %u", &entry->th32ProcessID);
		sscanf(line, "PPid: %u", &entry->th32ParentProcessID);
		sscanf(line, "Threads: %u", &entry->cntThreads);
	}
	fclose(status);
	return 1;
}

void *CreateToolhelp32Snapshot(uint32_t flags, uint32_t processId)
{
	SNAPSHOT *snapshot;
	DIR *proc;
	struct dirent *item;

	proc = opendir("/proc");
	if (proc == NULL)
		return (void *)-1;
	snapshot = calloc(1, sizeof *snapshot);
	while ((item = readdir(proc)) != NULL) {
		if (strspn(item->d_name, "0123456789") != strlen(item->d_name))
			continue;
		snapshot->entries = realloc(snapshot->entries, (snapshot->count + 1) * sizeof *snapshot->entries);
		if (read_process(item->d_name, &snapshot->entries[snapshot->count]))
			snapshot->count++;
	}
	closedir(proc);
	return snapshot;
}

int Process32Next(void *handle, PROCESSENTRY32 *entry)
{
	SNAPSHOT *snapshot = handle;
	uint32_t size = entry->dwSize;

	if (snapshot->next >= snapshot->count)
		return 0;
	*entry = snapshot->entries[snapshot->next++];
	entry->dwSize = size;
	return 1;
}

int Process32First(void *handle, PROCESSENTRY32 *entry)
{
	((SNAPSHOT *)handle)->next = 0;
	return Process32Next(handle, entry);
}

int CloseToolhelp32Snapshot(void *handle)
{
	free(((SNAPSHOT *)handle)->entries);
	free(handle);
	return 1;
}
