/* Stand-in launcher under Mono (not Windows code): the Mono runtime's own driver (mono_main) in an
   executable named after the program, so that the program's process carries its own name, as its
   single-instance check (Process.GetProcessesByName) expects. Start: <OutDir>/<Name> <Name>.exe */
#include <libgen.h>
#include <limits.h>
#include <string.h>
#include <unistd.h>

extern int mono_main(int argc, char **argv);

int main(int argc, char **argv)
{
	char self[PATH_MAX], program[PATH_MAX];
	ssize_t length = readlink("/proc/self/exe", self, sizeof self - 1);
	size_t n = argc > 1 ? strlen(argv[1]) : 0;

	/* Mono starts each managed program that this one starts with this same executable. Any program
	   but our own runs under the system's mono instead, so that it isn't counted under our name. */
	if (length > 0 && n > 4 && n < PATH_MAX && strcmp(argv[1] + n - 4, ".exe") == 0) {
		self[length] = '\0';
		strcpy(program, argv[1]);
		program[n - 4] = '\0';
		if (strcmp(basename(program), basename(self)) != 0) {
			argv[0] = "mono";
			execvp("mono", argv);
		}
	}
	return mono_main(argc, argv);
}
