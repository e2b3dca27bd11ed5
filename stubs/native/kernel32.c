/* Stand-in for the Windows kernel32 calls the browser makes (not Windows code): built as libkernel32.so for Mono's <dllmap>. */

/* Windows attaches a GUI program to its parent's console here. Under Mono the program's
   standard streams already are the terminal's, so there is nothing to attach: report success. */
int AttachConsole(int dwProcessId)
{
	(void)dwProcessId;
	return 1;
}
