/*
 * Stand-in for the modem-control lines of a real serial port.
 * Preloaded into mono (LD_PRELOAD=stubs/libttyshim.so), it lets System.IO.Ports.SerialPort open
 * a pseudo-terminal: Mono sets DTR/RTS when it opens a port, and a pty refuses those ioctls
 * ("Inappropriate ioctl for device"). TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC that fail on a
 * pty succeed here (TIOCMGET reports DTR, RTS, CTS, DSR and CD up); every other call goes to
 * the real ioctl.
 * Mono's serial read waits in poll() and, when a signal interrupts it (the garbage collector
 * stops every thread with one), starts the wait again at its full length, so a busy program
 * never sees a read timeout on a silent port. A one-descriptor poll on a pty that is interrupted
 * here waits on only for what is left of its timeout.
 * Build: gcc -shared -fPIC -o stubs/libttyshim.so stubs/ttyshim.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <poll.h>
#include <stdarg.h>
#include <string.h>
#include <sys/ioctl.h>
#include <time.h>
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

int poll(struct pollfd *fds, nfds_t nfds, int timeout)
{
	static int (*real_poll)(struct pollfd *, nfds_t, int);
	struct timespec start, now;
	char name[64];
	int ret, left = timeout;

	if (!real_poll)
		real_poll = (int (*)(struct pollfd *, nfds_t, int))dlsym(RTLD_NEXT, "poll");
	clock_gettime(CLOCK_MONOTONIC, &start);
	for (;;) {
		ret = real_poll(fds, nfds, left);
		if (ret != -1 || errno != EINTR || nfds != 1 || timeout <= 0)
			return ret;
		if (ttyname_r(fds[0].fd, name, sizeof name) != 0 || strncmp(name, "/dev/pts/", 9) != 0) {
			errno = EINTR;
			return ret;
		}
		clock_gettime(CLOCK_MONOTONIC, &now);
		left = timeout - (int)((now.tv_sec - start.tv_sec) * 1000 + (now.tv_nsec - start.tv_nsec) / 1000000);
		if (left <= 0) {
			fds[0].revents = 0;
			return 0;
		}
	}
}
