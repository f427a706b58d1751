/* advapi32.dll stand-in: the privilege calls made before Windows is shut down. */
#include "stub.h"

int OpenProcessToken(void *process, int access, void **token) { *token = (void *)1; record("advapi32 OpenProcessToken"); return 1; }
int LookupPrivilegeValueA(const char *system, const char *name, void *luid) { record("advapi32 LookupPrivilegeValue %s", name); return 1; }
int AdjustTokenPrivileges(void *token, int disableAll, void *state, int length, void *previous, int *returned) { record("advapi32 AdjustTokenPrivileges"); return 1; }
