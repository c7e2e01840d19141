/* Stand-in for the Windows Ghostscript DLL (gsdll64.dll and gsdll32.dll) under Mono on Linux:
   the four gsapi_ calls that DataPass64 and DataPass32 make, handed on to Debian's libgs.so.10,
   with every '\' in the arguments read as '/'. */
#include <dlfcn.h>
#include <stdlib.h>
#include <string.h>

static void *ghostscript(const char *name)
{
  static void *library;
  if (!library)
    library = dlopen("libgs.so.10", RTLD_NOW | RTLD_LOCAL);
  return library ? dlsym(library, name) : NULL;
}

int gsapi_new_instance(void **instance, void *caller_handle)
{
  int (*call)(void **, void *) = ghostscript("gsapi_new_instance");
  return call ? call(instance, caller_handle) : -100;
}

int gsapi_init_with_args(void *instance, int argc, char **argv)
{
  int (*call)(void *, int, char **) = ghostscript("gsapi_init_with_args");
  char **args = calloc(argc + 1, sizeof *args);
  int i, code;
  for (i = 0; i < argc; i++) {
    args[i] = strdup(argv[i]);
    for (char *c = args[i]; *c; c++)
      if (*c == '\\')
        *c = '/';
  }
  code = call ? call(instance, argc, args) : -100;
  for (i = 0; i < argc; i++)
    free(args[i]);
  free(args);
  return code;
}

int gsapi_exit(void *instance)
{
  int (*call)(void *) = ghostscript("gsapi_exit");
  return call ? call(instance) : -100;
}

void gsapi_delete_instance(void *instance)
{
  void (*call)(void *) = ghostscript("gsapi_delete_instance");
  if (call)
    call(instance);
}
