/* Stand-in for the Windows API functions GoGetHardware P/Invokes, for running under Mono on Linux.
   Mapped by <dllmap> in GoGetHardware.exe.config. Build: gcc -shared -fPIC -o libggh_winapi.so winapi.c
   Nothing here logs off, shuts down or suspends: such requests are printed to stderr. */
#include <stdio.h>
#include <stdint.h>
#include <string.h>
#include <malloc.h>

typedef struct { unsigned int LowPart; int HighPart; } LUID;
#define SE_SHUTDOWN "SeShutdownPrivilege"

/* user32 */
int PaintDesktop(void *hdc) { (void)hdc; return 1; }

int ExitWindowsEx(unsigned int uFlags, unsigned int dwReserved)
{
    unsigned int k = uFlags & ~0x4u;
    const char *n = k == 0 ? "LogOff" : k == 1 ? "ShutDown" : k == 2 ? "Reboot" : k == 8 ? "PowerOff" : "?";
    (void)dwReserved;
    fprintf(stderr, "ExitWindowsEx flags=0x%X %s%s\n", uFlags, n, (uFlags & 0x4) ? "+Force" : "");
    fflush(stderr);
    return 1;
}

/* powrprof */
int SetSuspendState(int hibernate, int forceCritical, int disableWakeEvent)
{
    fprintf(stderr, "SetSuspendState hibernate=%d force=%d wake=%d\n", hibernate, forceCritical, disableWakeEvent);
    fflush(stderr);
    return 1;
}

/* kernel32 */
int SetProcessWorkingSetSize(void *hProcess, intptr_t min, intptr_t max)
{
    (void)hProcess;
    if (min == -1 && max == -1) malloc_trim(0);
    return 1;
}

/* advapi32 */
int OpenProcessToken(void *process, unsigned int access, void **token)
{
    (void)process; (void)access;
    if (token) *token = (void *)(intptr_t)0x4;
    return 1;
}

static int set_luid(int known, LUID *luid)
{
    if (!known) return 0;
    if (luid) { luid->LowPart = 19; luid->HighPart = 0; }
    return 1;
}

int LookupPrivilegeValueA(const char *system, const char *name, LUID *luid)
{
    (void)system;
    return set_luid(name && strcmp(name, SE_SHUTDOWN) == 0, luid);
}

int LookupPrivilegeValue(const char *system, const char *name, LUID *luid)
{
    return LookupPrivilegeValueA(system, name, luid);
}

/* UTF-16 names; Mono passes a VB Declare's ByVal String as 8-bit even for Unicode, so accept that too */
int LookupPrivilegeValueW(const uint16_t *system, const uint16_t *name, LUID *luid)
{
    const char *s = SE_SHUTDOWN, *b = (const char *)name;
    (void)system;
    if (!name) return 0;
    if (b[0] && b[1]) return LookupPrivilegeValueA(NULL, b, luid);
    while (*s && *name == (uint16_t)*s) { s++; name++; }
    return set_luid(*s == 0 && *name == 0, luid);
}

int AdjustTokenPrivileges(void *token, int disableAll, void *newState, unsigned int bufferLength,
                          void *previousState, unsigned int *returnLength)
{
    (void)token; (void)disableAll; (void)newState; (void)bufferLength; (void)previousState;
    if (returnLength) *returnLength = 0;
    return 1;
}
