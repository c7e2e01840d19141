/* Stand-in for the Windows kernel32 library under Mono on Linux: LoadLibrary and FreeLibrary,
   the two calls that DataPass64 and DataPass32 reach, on dlopen and dlclose. */
#include <dlfcn.h>

void *LoadLibrary(const char *path)
{
  return dlopen(path, RTLD_NOW | RTLD_GLOBAL);
}

long FreeLibrary(void *handle)
{
  return dlclose(handle) == 0;
}
