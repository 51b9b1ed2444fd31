/* Stand-in for Windows' kernel32 LoadLibrary: loads a shared library with dlopen.
   Built into libkernel32.so, which Mono finds for Lib "kernel32" through LD_LIBRARY_PATH. */
#include <dlfcn.h>

void *LoadLibrary(const char *path)
{
    return dlopen(path, RTLD_NOW);
}
