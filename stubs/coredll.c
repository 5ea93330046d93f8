/*
 * A plain stand-in for Windows CE's coredll.dll, the phone's system library, built as
 * libcoredll.so so that Mono finds it for DllImport("coredll.dll") and Declare ... Lib "coredll".
 * It holds only the entry points that src/DPIRoutines.vb calls. There are no separate child
 * windows here, and no real styles are drawn: each window's values are only kept and given back.
 */
#include <stdint.h>
#include <stdlib.h>

#define LVM_SETEXTENDEDLISTVIEWSTYLE (0x1000 + 54)
#define LVM_GETEXTENDEDLISTVIEWSTYLE (0x1000 + 55)

struct value {
    void *hwnd;
    int32_t index;
    int32_t data;
    struct value *next;
};

static struct value *values;

static struct value *find(void *hwnd, int32_t index)
{
    struct value *v;
    for (v = values; v; v = v->next)
        if (v->hwnd == hwnd && v->index == index)
            return v;
    v = calloc(1, sizeof *v);
    v->hwnd = hwnd;
    v->index = index;
    v->next = values;
    values = v;
    return v;
}

void *GetWindow(void *hwnd, uint32_t cmd)
{
    return hwnd;
}

int32_t GetWindowLong(void *hwnd, int32_t index)
{
    return find(hwnd, index)->data;
}

int32_t SetWindowLong(void *hwnd, int32_t index, intptr_t data)
{
    struct value *v = find(hwnd, index);
    int32_t previous = v->data;
    v->data = (int32_t)data;
    return previous;
}

/* The list view's extended style is kept under the index of its set message. */
intptr_t SendMessage(void *hwnd, uint32_t msg, uint32_t wparam, intptr_t lparam)
{
    switch (msg) {
    case LVM_GETEXTENDEDLISTVIEWSTYLE:
        return find(hwnd, LVM_SETEXTENDEDLISTVIEWSTYLE)->data;
    case LVM_SETEXTENDEDLISTVIEWSTYLE:
        return SetWindowLong(hwnd, LVM_SETEXTENDEDLISTVIEWSTYLE, lparam);
    }
    return 0;
}
