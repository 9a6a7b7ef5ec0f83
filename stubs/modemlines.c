/* Stand-in for a serial port's modem lines (the scanner is a device and is not rebuilt).
 * The stand-in line is a pty, which has no modem lines, so Mono's SerialPort.Open fails on it
 * with "Inappropriate ioctl for device". Loaded with LD_PRELOAD, this library answers the four
 * modem-line ioctls with success when the real call fails with ENOTTY or EINVAL; TIOCMGET then
 * reports no line set. Every other call goes to the real ioctl unchanged. */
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
  int rc;

  va_start(ap, request);
  arg = va_arg(ap, void *);
  va_end(ap);
  if (!real_ioctl)
    real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
  rc = real_ioctl(fd, request, arg);
  if (rc == -1 && (errno == ENOTTY || errno == EINVAL)) {
    switch (request) {
    case TIOCMGET:
      *(int *)arg = 0;
      return 0;
    case TIOCMSET:
    case TIOCMBIS:
    case TIOCMBIC:
      return 0;
    }
  }
  return rc;
}
