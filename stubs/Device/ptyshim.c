/* Part of the device stand-in (stubs/Device), not of the program: preloaded into mono with
 * LD_PRELOAD so that Mono's SerialPort can open one end of socat's pseudo-terminal pair.
 * Open sets RTS/DTR with the modem-control ioctls, which a pty refuses with ENOTTY; Mono 6.8
 * forgives only EINVAL. Those four requests are answered as done when the real call fails with
 * ENOTTY (TIOCMGET reports no lines set); every other call is passed on unchanged. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
	static int (*real_ioctl)(int, unsigned long, void *);
	va_list ap;
	void *arg;
	int result;

	va_start(ap, request);
	arg = va_arg(ap, void *);
	va_end(ap);
	if (!real_ioctl)
		real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
	result = real_ioctl(fd, request, arg);
	if (result == -1 && errno == ENOTTY &&
	    (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
		if (request == TIOCMGET && arg)
			*(int *)arg = 0;
		return 0;
	}
	return result;
}
