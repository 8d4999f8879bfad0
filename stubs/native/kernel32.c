/* Stand-in for Windows kernel32.dll: Sleep and GetTickCount. */
#include <time.h>

void Sleep(int ms)
{
	struct timespec t = { ms / 1000, (ms % 1000) * 1000000L };
	nanosleep(&t, 0);
}

unsigned int GetTickCount(void)
{
	struct timespec t;
	clock_gettime(CLOCK_MONOTONIC, &t);
	return (unsigned int)(t.tv_sec * 1000LL + t.tv_nsec / 1000000);
}
