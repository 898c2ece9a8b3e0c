/* Stand-in for Windows' kernel32.dll: only the three calls that IlkAcilis's ÇIKIŞ button makes.
   The build compiles it into libkernel32.so beside DosyaBekisi.exe, where Mono looks for
   "kernel32". */
#include <stdlib.h>

/* The pseudo-handle that stands for the calling process. */
long GetCurrentProcess(void)
{
    return -1;
}

/* With no place to put the code there is nothing to report: it fails and gives 0. */
long GetExitCodeProcess(long hProcess, unsigned int *lpExitCode)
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
