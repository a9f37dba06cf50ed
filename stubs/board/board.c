/*
 * Stand-in for the train's controller board at the other end of the serial cable. It opens a
 * pty, links it at /dev/ttyUSB0 (or the path given) for the program to open, and for each frame
 * it reads (250, power, PWM frequency, flag byte) prints one line with the decoded values and
 * answers with one byte: the pulses counted in that frame's 100 ms at the frame's frequency,
 * frequency / 10 with the remainder carried to the next frame, so ten answers add up to it.
 */
#define _GNU_SOURCE
#include <fcntl.h>
#include <signal.h>
#include <stdio.h>
#include <stdlib.h>
#include <sys/stat.h>
#include <termios.h>
#include <unistd.h>

static const char *link_path = "/dev/ttyUSB0";

static void quit(int sig)
{
    unlink(link_path);
    _exit(128 + sig);
}

int main(int argc, char **argv)
{
    if (argc > 1)
        link_path = argv[1];
    int master = posix_openpt(O_RDWR | O_NOCTTY);
    if (master < 0 || grantpt(master) || unlockpt(master)) {
        perror("board: pty");
        return 1;
    }
    const char *slave = ptsname(master);
    /* Held open so that the master stays readable while the program has the port closed. */
    int held = open(slave, O_RDWR | O_NOCTTY);
    struct termios raw;
    tcgetattr(held, &raw);
    cfmakeraw(&raw);
    tcsetattr(held, TCSANOW, &raw);
    struct stat st;
    if (lstat(link_path, &st) == 0 && S_ISLNK(st.st_mode))
        unlink(link_path);
    if (symlink(slave, link_path)) {
        perror("board: link");
        return 1;
    }
    signal(SIGINT, quit);
    signal(SIGTERM, quit);
    setvbuf(stdout, NULL, _IOLBF, 0);
    printf("board: %s -> %s\n", link_path, slave);

    unsigned char frame[4];
    int have = 0, carry = 0;
    while (read(master, &frame[have], 1) == 1) {
        if (have == 0 && frame[0] != 250)
            continue; /* waits for the header */
        if (++have < 4)
            continue;
        have = 0;
        int power = frame[1], hz = frame[2], flags = frame[3];
        unsigned char pulses = (hz + carry) / 10;
        carry = (hz + carry) % 10;
        printf("frame: power %d, frequency %d, direction %d, command %d\n",
               power, hz, flags & 1, (flags >> 4) & 1);
        if (write(master, &pulses, 1) != 1)
            break;
    }
    quit(0);
}
