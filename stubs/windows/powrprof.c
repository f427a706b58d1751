/* powrprof.dll stand-in: standby and hibernate. */
#include "stub.h"

int SetSuspendState(int hibernate, int force, int disableWake) { record("powrprof SetSuspendState %d", hibernate); return 1; }
