/*
 * Stand-in for the modem-control lines of a real serial port.
 * Preloaded into mono (LD_PRELOAD=stubs/libttyshim.so), it lets System.IO.Ports.SerialPort open
 * a pseudo-terminal: Mono sets DTR/RTS when it opens a port, and a pty refuses those ioctls
 * ("Inappropriate ioctl for device"). TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC that fail on a
 * pty succeed here (TIOCMGET reports DTR, RTS, CTS, DSR and CD up); every other call goes to
 * the real ioctl.
 * Build: gcc -shared -fPIC -o stubs/libttyshim.so stubs/ttyshim.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <string.h>
#include <sys/ioctl.h>
#include <unistd.h>

int ioctl(int fd, unsigned long request, ...)
{
	static int (*real_ioctl)(int, unsigned long, void *);
	char name[64];
	va_list ap;
	void *arg;
	int ret;

	va_start(ap, request);
	arg = va_arg(ap, void *);
	va_end(ap);
	if (!real_ioctl)
		real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
	ret = real_ioctl(fd, request, arg);
	if (ret == 0 || (request != TIOCMGET && request != TIOCMSET && request != TIOCMBIS && request != TIOCMBIC))
		return ret;
	if (ttyname_r(fd, name, sizeof name) != 0 || strncmp(name, "/dev/pts/", 9) != 0)
		return ret;
	if (request == TIOCMGET)
		*(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
	return 0;
}
