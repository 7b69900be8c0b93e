/* Stand-in for kernel32.dll's LoadLibrary, GetProcAddress and FreeLibrary, as
   003_PelteTia's UnsafeMethods calls them under Mono: they map onto dlopen, dlsym and dlclose.
   A backslash in a path becomes a slash. A bare file name not found by dlopen is looked up in
   the folder this shim was loaded from (the program's folder, where Windows looks first).
   Mono finds this library through PelteTia.dll.config (dllmap kernel32.dll -> libkernel32shim.so). */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdlib.h>
#include <string.h>

void *LoadLibrary(const char *aLibraryName)
{
	if (aLibraryName == NULL)
		return NULL;

	char *path = strdup(aLibraryName);
	for (char *c = path; *c; ++c)
		if (*c == '\\')
			*c = '/';

	void *handle = dlopen(path, RTLD_NOW | RTLD_LOCAL);

	Dl_info info;
	if (handle == NULL && strchr(path, '/') == NULL && dladdr((void *)LoadLibrary, &info) && info.dli_fname)
	{
		const char *slash = strrchr(info.dli_fname, '/');
		if (slash != NULL)
		{
			size_t folderLength = (size_t)(slash - info.dli_fname) + 1;
			char *fullPath = malloc(folderLength + strlen(path) + 1);
			memcpy(fullPath, info.dli_fname, folderLength);
			strcpy(fullPath + folderLength, path);
			handle = dlopen(fullPath, RTLD_NOW | RTLD_LOCAL);
			free(fullPath);
		}
	}

	free(path);
	return handle;
}

void *GetProcAddress(void *aModule, const char *aProcName)
{
	if (aModule == NULL || aProcName == NULL)
		return NULL;

	return dlsym(aModule, aProcName);
}

int FreeLibrary(void *aModule)
{
	if (aModule == NULL)
		return 0;

	return dlclose(aModule) == 0;
}
