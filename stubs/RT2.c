/*
 * Stand-in for the game RT2 (not rebuilt): a process named RT2 whose memory the editor reads and
 * writes. It maps the game's address range from 0x400000 through at least 0xBB4424, fills it from
 * the flat image file given as its argument (byte k of the file lies at 0x400000 + k, zero where
 * the file ends or when none is given), then waits until it is ended.
 */
#define _GNU_SOURCE
#include <stdio.h>
#include <unistd.h>
#include <sys/mman.h>
#include <sys/prctl.h>

#define BASE 0x400000UL
#define LEAST (0xBB4424UL - BASE + 1)

int main(int argc, char **argv)
{
    FILE *f = argc > 1 ? fopen(argv[1], "rb") : NULL;
    long size = LEAST;
    if (argc > 1 && !f) { perror(argv[1]); return 1; }
    if (f) { fseek(f, 0, SEEK_END); if (ftell(f) > size) size = ftell(f); rewind(f); }
    size = (size + 4095) & ~4095L;
    char *m = mmap((void *)BASE, size, PROT_READ | PROT_WRITE, MAP_PRIVATE | MAP_ANONYMOUS | MAP_FIXED_NOREPLACE, -1, 0);
    if (m != (char *)BASE) { perror("mmap"); return 1; }
    if (f) { fread(m, 1, size, f); fclose(f); }
    /* lets the editor, which is not this process's parent, read and write its memory */
    prctl(PR_SET_PTRACER, PR_SET_PTRACER_ANY);
    for (;;) pause();
}
