/* Stand-in for api_com.dll, the Windows DLL that frmMain calls to reach the LED8N display.
   com_init opens the file COM<n> in the working folder (or the serial device it links to);
   com_send writes the frame's bytes to it, so the file holds exactly what the program sent. */
#include <fcntl.h>
#include <stdio.h>
#include <termios.h>
#include <unistd.h>

static int port = -1;

static speed_t baud_speed(int baud)
{
    switch (baud) {
    case 1200: return B1200;
    case 2400: return B2400;
    case 4800: return B4800;
    case 9600: return B9600;
    case 19200: return B19200;
    default: return B2400;
    }
}

int com_init(int com, int baud)
{
    char name[32];
    struct termios tio;

    if (port >= 0)
        close(port);
    snprintf(name, sizeof name, "COM%d", com);
    port = open(name, O_WRONLY | O_APPEND | O_CREAT | O_NOCTTY, 0644);
    if (port >= 0 && isatty(port) && tcgetattr(port, &tio) == 0) {
        cfmakeraw(&tio);
        cfsetispeed(&tio, baud_speed(baud));
        cfsetospeed(&tio, baud_speed(baud));
        tcsetattr(port, TCSANOW, &tio);
    }
    return port >= 0;
}

int com_send(const char *buf, long long lens)
{
    return port >= 0 && write(port, buf, (size_t)lens) == (ssize_t)lens;
}
