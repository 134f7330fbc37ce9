/*
 * Stand-in for the serial devices the programs open with System.IO.Ports (caller-ID unit,
 * customer display, cash drawer, the card reader's port): the far end of a pseudo-terminal.
 *
 *   serialdev LINK LOG [IN]
 *
 * opens a pty pair and links LINK to its terminal side, so that a program opening the port
 * name LINK (e.g. "COM3", which Mono opens as a path beside the program) talks to this device.
 * Everything the program sends (display text, the drawer's open command, ...) is appended to
 * LOG, one row per read: time, byte count, the bytes in hex and as text. Whatever is written to
 * the named pipe IN (default LINK.in), e.g. a caller-ID line, is sent to the program as if the
 * device had sent it:  printf '0312345678\r\n' > data/devices/COM5.in
 * It stops with its parent (the start script that became the program) or on SIGTERM, and then
 * removes LINK and IN.
 */
#define _GNU_SOURCE
#include <errno.h>
#include <fcntl.h>
#include <poll.h>
#include <signal.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/prctl.h>
#include <sys/stat.h>
#include <termios.h>
#include <time.h>
#include <unistd.h>

static const char *link_path, *in_path;
static volatile sig_atomic_t stop;

static void on_signal(int sig) { (void)sig; stop = 1; }

static void log_bytes(const char *log, const char *dir, const unsigned char *buf, ssize_t n)
{
    FILE *f = fopen(log, "a");
    char stamp[32];
    time_t now = time(NULL);
    ssize_t i;

    if (f == NULL)
        return;
    strftime(stamp, sizeof stamp, "%Y-%m-%d %H:%M:%S", localtime(&now));
    fprintf(f, "%s %s %zd:", stamp, dir, n);
    for (i = 0; i < n; i++)
        fprintf(f, " %02X", buf[i]);
    fputs(" |", f);
    for (i = 0; i < n; i++)
        fputc(buf[i] >= 0x20 && buf[i] != 0x7F ? buf[i] : '.', f);
    fputs("|\n", f);
    fclose(f);
}

int main(int argc, char **argv)
{
    char in_buf[4096];
    struct termios tio;
    struct sigaction sa;
    int master, slave, in_fd;
    char *slave_name;

    if (argc < 3) {
        fprintf(stderr, "usage: %s LINK LOG [IN]\n", argv[0]);
        return 2;
    }
    link_path = argv[1];
    if (argc > 3) {
        in_path = argv[3];
    } else {
        snprintf(in_buf, sizeof in_buf, "%s.in", link_path);
        in_path = strdup(in_buf);
    }
    prctl(PR_SET_PDEATHSIG, SIGTERM);
    memset(&sa, 0, sizeof sa);
    sa.sa_handler = on_signal;
    sigaction(SIGTERM, &sa, NULL);
    sigaction(SIGINT, &sa, NULL);
    sigaction(SIGHUP, &sa, NULL);

    master = posix_openpt(O_RDWR | O_NOCTTY);
    if (master < 0 || grantpt(master) < 0 || unlockpt(master) < 0 || (slave_name = ptsname(master)) == NULL) {
        perror("pty");
        return 1;
    }
    /* The device keeps the terminal side open too, so the pair lives between the program's opens. */
    slave = open(slave_name, O_RDWR | O_NOCTTY);
    if (slave >= 0 && tcgetattr(slave, &tio) == 0) {
        cfmakeraw(&tio);
        tcsetattr(slave, TCSANOW, &tio);
    }
    unlink(link_path);
    if (symlink(slave_name, link_path) < 0) {
        perror(link_path);
        return 1;
    }
    unlink(in_path);
    if (mkfifo(in_path, 0666) < 0)
        perror(in_path);
    in_fd = open(in_path, O_RDWR | O_NONBLOCK);
    printf("%s -> %s (log %s, send via %s)\n", link_path, slave_name, argv[2], in_path);
    fflush(stdout);

    while (!stop) {
        struct pollfd fds[2] = { { master, POLLIN, 0 }, { in_fd, POLLIN, 0 } };
        unsigned char buf[1024];
        ssize_t n;

        if (poll(fds, in_fd >= 0 ? 2 : 1, 500) < 0) {
            if (errno == EINTR)
                continue;
            break;
        }
        if (fds[0].revents & POLLIN) {
            n = read(master, buf, sizeof buf);
            if (n > 0)
                log_bytes(argv[2], "got", buf, n);
        }
        if (in_fd >= 0 && (fds[1].revents & POLLIN)) {
            n = read(in_fd, buf, sizeof buf);
            if (n > 0) {
                if (write(master, buf, n) == n)
                    log_bytes(argv[2], "sent", buf, n);
            }
        }
    }
    unlink(link_path);
    unlink(in_path);
    return 0;
}
