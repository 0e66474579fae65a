/* Stand-in for kernel32's Sleep, which the forms declare with Declare Sub Sleep Lib "kernel32".
   Built as libkernel32.so beside the program where it does not build on Windows. */
#include <unistd.h>

void Sleep(unsigned int dwMilliseconds)
{
    usleep((useconds_t)dwMilliseconds * 1000);
}
