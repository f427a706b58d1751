/* winmm.dll stand-in: the MCI commands that open, play and close a sound file. */
#include "stub.h"

int mciSendStringA(const char *command, char *ret, int retLength, int callback) { record("winmm mciSendString %s", command); return 0; }
