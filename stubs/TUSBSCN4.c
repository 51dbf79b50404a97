/*
 * Stand-in for the driver TUSBSCN4.DLL of the USB counter device, which is not to be had here.
 * It is not the device: it lets the program run, counting edges that a user writes to files.
 *
 * The device is the folder named by the environment variable TUSBSCN4_DIR (read on each call); it is
 * plugged in while that folder exists, and its ID is 0. The input signal of channel 0, 1 and 2 is the
 * file ch1.txt, ch2.txt and ch3.txt in it: each complete line is one edge, "<time in ns> R" (rising) or
 * "<time in ns> F" (falling). Only lines appended after Counter_Start count.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>

#define FIFO_SIZE 512

typedef struct {
    int started;
    int edge;                       /* 0: rising, 1: falling */
    unsigned long long divider;     /* every divider-th counted edge is taken */
    unsigned long long base;        /* ns per count */
    unsigned long long edges;       /* edges counted since the start */
    long offset;                    /* where the next unread line starts */
    unsigned int fifo[FIFO_SIZE];
    int head, count;
} Channel;

static Channel channels[3];

static const char *device_dir(void)
{
    const char *dir = getenv("TUSBSCN4_DIR");
    struct stat st;
    if (dir == NULL || *dir == '\0' || stat(dir, &st) != 0 || !S_ISDIR(st.st_mode))
        return NULL;
    return dir;
}

static FILE *open_input(unsigned char ch)
{
    char path[4096];
    snprintf(path, sizeof path, "%s/ch%d.txt", device_dir(), ch + 1);
    return fopen(path, "r");
}

static unsigned long long power_of_ten(int n)
{
    unsigned long long p = 1;
    while (n-- > 0)
        p *= 10;
    return p;
}

short Tusbs03cn4_Chk(short id)
{
    if (id < 0 || id > 15)
        return 1;
    if (id != 0 || device_dir() == NULL)
        return 6;
    return 0;
}

static short check(short id, unsigned char ch)
{
    short err = Tusbs03cn4_Chk(id);
    if (err)
        return err;
    return ch > 2 ? 8 : 0;
}

void Tusbs03cn4_Load(void)
{
}

void Tusbs03cn4_Unload(void)
{
}

short Tusbs03cn4_Counter_Start(short id, unsigned char ch, unsigned char Edge, unsigned char DivI, unsigned char DivC)
{
    short err = check(id, ch);
    if (err)
        return err;
    if (Edge > 1 || DivI > 5 || DivC > 4)
        return 8;
    Channel *c = &channels[ch];
    memset(c, 0, sizeof *c);
    c->edge = Edge;
    c->divider = power_of_ten(DivI);
    c->base = 100 * power_of_ten(DivC);
    FILE *f = open_input(ch);
    if (f != NULL) {
        fseek(f, 0, SEEK_END);
        c->offset = ftell(f);
        fclose(f);
    }
    c->started = 1;
    return 0;
}

short Tusbs03cn4_Counter_Stop(short id, unsigned char ch)
{
    short err = check(id, ch);
    if (err)
        return err;
    channels[ch].started = 0;
    return 0;
}

/* Reads the complete lines appended since the last read, latching the taken edges, until the FIFO is full. */
static void take_edges(Channel *c, unsigned char ch)
{
    FILE *f = open_input(ch);
    char line[256];
    if (f == NULL)
        return;
    fseek(f, c->offset, SEEK_SET);
    while (c->count < FIFO_SIZE && fgets(line, sizeof line, f) != NULL) {
        unsigned long long time;
        char kind;
        if (strchr(line, '\n') == NULL)
            break;
        c->offset = ftell(f);
        if (sscanf(line, "%llu %c", &time, &kind) != 2 || kind != (c->edge ? 'F' : 'R'))
            continue;
        if (++c->edges % c->divider != 0)
            continue;
        c->fifo[(c->head + c->count++) % FIFO_SIZE] = (unsigned int)(time / c->base);
    }
    fclose(f);
}

short Tusbs03cn4_Fifo_Cnt(short id, unsigned char ch, short *Cnt)
{
    short err = check(id, ch);
    if (err)
        return err;
    if (channels[ch].started)
        take_edges(&channels[ch], ch);
    *Cnt = (short)channels[ch].count;
    return 0;
}

short Tusbs03cn4_Fifo_Read(short id, unsigned char ch, short *Leng, int *DataH, int *DataL)
{
    short err = check(id, ch);
    if (err)
        return err;
    Channel *c = &channels[ch];
    int n = *Leng < c->count ? *Leng : c->count;
    if (n < 0)
        n = 0;
    for (int i = 0; i < n; i++) {
        unsigned int value = c->fifo[c->head];
        DataH[i] = (int)(value >> 16);
        DataL[i] = (int)(value & 0xFFFF);
        c->head = (c->head + 1) % FIFO_SIZE;
        c->count--;
    }
    *Leng = (short)n;
    return 0;
}
