/* Stand-in for Windows' kernel32.dll: only the three calls that IlkAcilis's ÇIKIŞ button makes.
   The build compiles it into libkernel32.so beside DosyaBekisi.exe, where Mono looks for
   "kernel32". */
#include <stdlib.h>

/* The pseudo-handle that stands for the calling process. */
void *GetCurrentProcess(void)
{
    return (void *)-1;
}

/* Puts the exit code where lpExitCode points and gives TRUE (1); with no place for it, it fails
   and gives 0. */
int GetExitCodeProcess(void *hProcess, unsigned int *lpExitCode)
{
    if (lpExitCode == NULL)
        return 0;
    *lpExitCode = 259; /* STILL_ACTIVE: the process asking is running */
    return 1;
}

/* Ends the whole process with the given code. */
void ExitProcess(unsigned int uExitCode)
{
    exit(uExitCode);
}
