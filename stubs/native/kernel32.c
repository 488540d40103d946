/* Stand-in for Windows' kernel32.dll, loaded by Mono as libkernel32.so: loading the modules the
 * program reads strings from. A module's handle is its string table, read by user32's LoadStringA. */
#include <stddef.h>
#include <strings.h>

struct string_entry { int id; const char *text; };

static const struct string_entry shell32[] = { { 8964, "Recycle Bin" }, { 0, NULL } };

const void *LoadLibraryA(const char *name)
{
    return name && strcasecmp(name, "shell32.dll") == 0 ? shell32 : NULL;
}

int FreeLibrary(const void *module)
{
    return 1;
}
