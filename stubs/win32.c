/* Stand-in for the Windows calls that the program declares (user32 ReleaseCapture and
   SendMessageA, kernel32 GetTickCount); it is not Windows. There is no window manager here, so
   the two window calls do nothing and the window is not moved; GetTickCount gives the
   milliseconds of a monotonic clock, as Windows does. stubs/start.sh builds it and maps only
   these names to it in Mono's user config. */
#include <time.h>

int ReleaseCapture(void) { return 1; }

long SendMessageA(int hwnd, int msg, int wparam, int lparam) { return 0; }

unsigned int GetTickCount(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return (unsigned int)(t.tv_sec * 1000 + t.tv_nsec / 1000000);
}
