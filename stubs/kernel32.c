/* Stand-in for the one member of Windows' kernel32 that Spiraz calls: Sleep, through the
   Declare line in src/Spiraz.vb. Built into libkernel32.so beside the program, where Mono
   finds it. It really waits the given number of milliseconds. */
#include <stdint.h>
#include <time.h>

void Sleep(uint32_t dwMilliseconds)
{
    struct timespec wait = { dwMilliseconds / 1000, (dwMilliseconds % 1000) * 1000000L };
    while (nanosleep(&wait, &wait) != 0)
        ;
}
