/* Stand-in for the two Windows API calls the program makes (user32 FindWindowA, kernel32
   SetThreadExecutionState), which don't exist on Linux. Mono maps user32/kernel32 here through the
   <dllmap> entries of LordaVio.exe.config. */
#include <stdint.h>

/* There are no Windows windows to find: no other instance is ever found. */
int FindWindowA(const char *lpClassName, const char *lpWindowName) { return 0; }

/* Keeps the state asked for and answers the previous one, as Windows does. */
static uint32_t estado = 0x80000000u; /* ES_CONTINUOUS */
uint32_t SetThreadExecutionState(uint32_t esFlags) { uint32_t anterior = estado; estado = esFlags; return anterior; }
