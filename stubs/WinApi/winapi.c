/* A plain stand-in for the two Windows functions the print screens declare (kernel32 WriteProfileStringA,
 * user32 SendMessageA), for this program under Mono: each calling part's .dll.config maps those library names
 * here (libWinApi.so in the program's folder). The only effect the screens rely on is the default printer:
 * WriteProfileStringA("windows", "Device", "PRINTER,driver,port") makes PRINTER the default printer of the
 * printer host (CUPS), as lpoptions -d does, and returns nonzero when it names a printer there. SendMessageA,
 * which Windows programs send to tell others of the change, does nothing here. */
#include <dlfcn.h>
#include <string.h>
#include <strings.h>

typedef struct { char *name, *value; } cups_option_t;
typedef struct { char *name, *instance; int is_default, num_options; cups_option_t *options; } cups_dest_t;

long WriteProfileStringA(const char *section, const char *key, const char *value)
{
	if (!section || !key || !value || strcasecmp(section, "windows") || strcasecmp(key, "Device"))
		return 0;
	void *cups = dlopen("libcups.so.2", RTLD_NOW);
	if (!cups)
		return 0;
	int (*getDests)(cups_dest_t **) = (int (*)(cups_dest_t **))dlsym(cups, "cupsGetDests");
	void (*setDests)(int, cups_dest_t *) = (void (*)(int, cups_dest_t *))dlsym(cups, "cupsSetDests");
	void (*freeDests)(int, cups_dest_t *) = (void (*)(int, cups_dest_t *))dlsym(cups, "cupsFreeDests");
	if (!getDests || !setDests || !freeDests)
		return 0;
	size_t n = strcspn(value, ",");
	cups_dest_t *dests = 0;
	int count = getDests(&dests), found = 0;
	for (int i = 0; i < count; i++)
		if (!dests[i].instance && strlen(dests[i].name) == n && !strncmp(dests[i].name, value, n))
			found = 1;
	if (found) {
		for (int i = 0; i < count; i++)
			dests[i].is_default = !dests[i].instance && strlen(dests[i].name) == n && !strncmp(dests[i].name, value, n);
		setDests(count, dests);
	}
	freeDests(count, dests);
	return found;
}

long SendMessageA(long hwnd, long msg, long wParam, const char *lParam)
{
	return 0;
}
