/* Stand-in for rspec4.dll, the capture device and its signal library. The device is a file: opens
 * reads raw unsigned 8-bit mono samples from the file that the environment variable RSPEC4_INPUT
 * names, and recs hands them on, looping at the file's end, at the pace of a device sampling at
 * the rate given to opens. hamm and rfft do the real work: the Hamming window, and an
 * unnormalised real FFT in place in halfcomplex order. */
#include <errno.h>
#include <math.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <time.h>

static FILE *input;
static int rate;

/* The time a device at the current rate takes to take n samples. */
static void wait_samples(int n)
{
    struct timespec t;
    double s;

    if (rate <= 0 || n <= 0)
        return;
    s = (double)n / rate;
    t.tv_sec = (time_t)s;
    t.tv_nsec = (long)((s - t.tv_sec) * 1e9);
    nanosleep(&t, NULL);
}

int closes(int64_t *respo)
{
    if (input)
        fclose(input);
    input = NULL;
    *respo = 0;
    return 0;
}

int opens(int64_t *respo, int f)
{
    const char *name = getenv("RSPEC4_INPUT");

    closes(respo);
    rate = f;
    if (!name)
        return ENOENT;
    input = fopen(name, "rb");
    if (!input)
        return errno;
    *respo = 1;
    return 0;
}

/* Closed, or on an empty file, the device delivers silence (128) and an error. RUN goes on after
 * a Close, and rfft works in place: a buffer left as it was would be transformed again each frame. */
int recs(int n, int *cc, double *fft)
{
    int i, c = EOF;

    for (i = 0; i < n; i++) {
        if (input && (c = fgetc(input)) == EOF) {
            rewind(input);
            c = fgetc(input);
        }
        cc[i] = c == EOF ? 128 : c;
        fft[i] = cc[i] - 128;
    }
    wait_samples(n);
    return c == EOF ? -1 : 0;
}

int hamm(int n, double *h)
{
    int i;

    for (i = 0; i < n; i++)
        h[i] *= 0.54 - 0.46 * cos(2 * M_PI * i / (n - 1));
    return 0;
}

/* X(k) = sum of a[j] e^(-2 pi i j k / n), n a power of two; on return a[k] = Re X(k) for
 * k = 0..n/2 and a[n-k] = Im X(k) for k = 1..n/2-1. */
int rfft(int n, double *a)
{
    double *re, *im, wr, wi, tr, ti, ur, ui;
    int i, j, k, len, bit;

    if (n < 2 || (n & (n - 1)))
        return -1;
    re = malloc(n * sizeof *re);
    im = malloc(n * sizeof *im);
    if (!re || !im) {
        free(re);
        free(im);
        return -1;
    }
    for (i = 0, j = 0; i < n; i++) {
        re[j] = a[i];
        im[j] = 0;
        for (bit = n >> 1; j & bit; bit >>= 1)
            j ^= bit;
        j |= bit;
    }
    for (len = 2; len <= n; len <<= 1) {
        for (i = 0; i < n; i += len) {
            for (k = 0; k < len / 2; k++) {
                wr = cos(-2 * M_PI * k / len);
                wi = sin(-2 * M_PI * k / len);
                ur = re[i + k];
                ui = im[i + k];
                tr = re[i + k + len / 2] * wr - im[i + k + len / 2] * wi;
                ti = re[i + k + len / 2] * wi + im[i + k + len / 2] * wr;
                re[i + k] = ur + tr;
                im[i + k] = ui + ti;
                re[i + k + len / 2] = ur - tr;
                im[i + k + len / 2] = ui - ti;
            }
        }
    }
    for (k = 0; k <= n / 2; k++)
        a[k] = re[k];
    for (k = 1; k < n / 2; k++)
        a[n - k] = im[k];
    free(re);
    free(im);
    return 0;
}
