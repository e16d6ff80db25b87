/*
 * Stand-in for the system print command lpr (CUPS) on a machine without a printer.
 *
 * The program prints a result sheet on Linux by running "lpr <file>" (core.prepareprint). Put the
 * folder holding this program first on PATH and it takes the job in place of the spooler:
 *   - each file named on the command line (standard input when none) is copied into the spool
 *     folder as job-<n>-<file name>, n counting on from the highest job already there;
 *   - a line "<n> <TAB> <printer> <TAB> <copies> <TAB> <title> <TAB> <source>" is added to
 *     jobs.log there, and "request id is <printer>-<n> (1 file(s))" is printed as lpr does;
 *   - options: -P printer (default $PRINTER, else "stand-in"), -# copies, -T/-J title, -r removes
 *     the file once spooled; -o, -U, -H, -C take a value and are ignored, other flags too;
 *   - a file that cannot be read gives lpr's message and exit code 1.
 * The spool folder is $LPR_SPOOL, else "spool" beside this program; it is created when missing.
 * Build: cc -O2 -o lpr lpr.c   (the tests build it into their output folder, printer/lpr).
 */
#define _GNU_SOURCE
#include <dirent.h>
#include <errno.h>
#include <fcntl.h>
#include <libgen.h>
#include <limits.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/file.h>
#include <sys/stat.h>
#include <unistd.h>

static char spool[PATH_MAX];

static int next_job(void)
{
    int highest = 0, n;
    DIR *d = opendir(spool);
    struct dirent *e;
    if (!d) return 1;
    while ((e = readdir(d)) != NULL)
        if (sscanf(e->d_name, "job-%d-", &n) == 1 && n > highest) highest = n;
    closedir(d);
    return highest + 1;
}

/* Copies one job into the spool folder; returns its number, 0 when the source cannot be read. */
static int spool_job(const char *source, const char *printer, const char *copies, const char *title)
{
    FILE *in = source ? fopen(source, "rb") : stdin;
    if (!in) {
        fprintf(stderr, "lpr: Error - unable to access \"%s\" - %s\n", source, strerror(errno));
        return 0;
    }
    char name[PATH_MAX], copy[PATH_MAX], base[PATH_MAX];
    snprintf(copy, sizeof copy, "%s", source ? source : "stdin");
    snprintf(base, sizeof base, "%s", basename(copy));
    int job = next_job();
    snprintf(name, sizeof name, "%s/job-%d-%s", spool, job, base);
    FILE *out = fopen(name, "wb");
    if (!out) {
        fprintf(stderr, "lpr: Error - cannot write \"%s\" - %s\n", name, strerror(errno));
        if (source) fclose(in);
        return 0;
    }
    char buf[65536];
    size_t n;
    while ((n = fread(buf, 1, sizeof buf, in)) > 0) fwrite(buf, 1, n, out);
    fclose(out);
    if (source) fclose(in);

    snprintf(name, sizeof name, "%s/jobs.log", spool);
    FILE *log = fopen(name, "a");
    if (log) {
        fprintf(log, "%d\t%s\t%s\t%s\t%s\n", job, printer, copies, title ? title : base, source ? source : "-");
        fclose(log);
    }
    printf("request id is %s-%d (1 file(s))\n", printer, job);
    return job;
}

int main(int argc, char **argv)
{
    const char *printer = getenv("PRINTER"), *copies = "1", *title = NULL;
    int remove_after = 0, opt;
    if (!printer || !*printer) printer = "stand-in";
    while ((opt = getopt(argc, argv, "P:#:T:J:o:U:H:C:rEhlmpq")) != -1) {
        switch (opt) {
        case 'P': printer = optarg; break;
        case '#': copies = optarg; break;
        case 'T': case 'J': case 'C': title = optarg; break;
        case 'r': remove_after = 1; break;
        case '?': return 1;
        default: break;
        }
    }

    const char *dir = getenv("LPR_SPOOL");
    if (dir && *dir) {
        snprintf(spool, sizeof spool, "%s", dir);
    } else {
        char self[PATH_MAX];
        ssize_t len = readlink("/proc/self/exe", self, sizeof self - 1);
        if (len < 0) { perror("lpr"); return 1; }
        self[len] = '\0';
        snprintf(spool, sizeof spool, "%s/spool", dirname(self));
    }
    mkdir(spool, 0777);
    /* Two lpr started at once take their job numbers one after the other. */
    char lock[PATH_MAX];
    snprintf(lock, sizeof lock, "%s/.lock", spool);
    int lock_fd = open(lock, O_CREAT | O_RDWR, 0666);
    if (lock_fd >= 0) flock(lock_fd, LOCK_EX);

    if (optind >= argc) return spool_job(NULL, printer, copies, title) ? 0 : 1;
    int status = 0;
    for (int i = optind; i < argc; i++) {
        if (!spool_job(argv[i], printer, copies, title)) status = 1;
        else if (remove_after) unlink(argv[i]);
    }
    return status;
}
