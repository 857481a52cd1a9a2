/*
 * Stand-in for the drive library Axis.dll and the drives on its link, which cannot be had here.
 * It simulates up to MAX_AXIS_NUM drives in memory so that both example programs run: axes, the
 * link, servo, homing, constant-speed motion in real time, software limits and I/O. The feedback
 * position is reported at the resolution of a stand-in encoder, 0.001 unit. It exports
 * only the functions the two programs call. Built into libAxis.so, which Mono loads for
 * DllImport "Axis.dll" from the executable's folder.
 */
#include <math.h>
#include <stdint.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

#define ERR_NO_ERR 0
#define ERR_NO_OBJECT 1
#define ERR_DISCONNECT 10
#define ERR_NO_SLAVE 11
#define ERR_DUPLICATE_AXIS_NAME 12
#define ERR_GET_VAR_ERROR 20
#define ERR_WAIT_TIMEOUT 30
#define ERR_NOT_SUPPORT 33
#define MAX_AXIS_NUM 32
#define MAX_NAME_LEN 15
#define INPUT_NUM 12
#define OUTPUT_NUM 5

#define STUB_VERSION "1.0-stub"
#define STUB_MDP_VERSION 1.0
#define STUB_ENCODER_RESOLUTION 0.001

typedef struct {
    uintptr_t handle; /* 0 while the slot is free; otherwise rises with each creation */
    char name[MAX_NAME_LEN + 1];
    int slave_id;
    int ready, homed, homing, sw_limit_en;
    double vel, acc, dec, dec_kill, in_pos_width, pos_limit, neg_limit;
    int smooth_time;
    double pos;    /* position at time t */
    double speed;  /* signed speed of the motion in progress, 0 at rest */
    double target; /* where the motion ends: +/-INFINITY for a jog */
    double t;
    int outputs[OUTPUT_NUM + 1];
} AXIS;

static AXIS g_axes[MAX_AXIS_NUM];
static uintptr_t g_last_handle;
static int g_connected;
static int g_slave_amount;

static double now(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return ts.tv_sec + ts.tv_nsec / 1e9;
}

static AXIS *find(uintptr_t handle)
{
    for (int i = 0; handle != 0 && i < MAX_AXIS_NUM; i++)
        if (g_axes[i].handle == handle) return &g_axes[i];
    return NULL;
}

/* Brings the position up to the present and ends a motion that has arrived. */
static void update(AXIS *a)
{
    double t = now(), end = a->target, p;
    if (a->speed == 0) { a->t = t; return; }
    if (a->sw_limit_en) {
        if (a->speed > 0 && end > a->pos_limit) end = fmax(a->pos_limit, a->pos);
        if (a->speed < 0 && end < a->neg_limit) end = fmin(a->neg_limit, a->pos);
    }
    p = a->pos + a->speed * (t - a->t);
    if ((a->speed > 0 && p >= end) || (a->speed < 0 && p <= end)) {
        p = end;
        a->speed = 0;
        if (a->homing) { a->homing = 0; a->homed = 1; }
    }
    a->pos = p;
    a->t = t;
}

static void stop(AXIS *a)
{
    update(a);
    a->speed = 0;
    a->homing = 0;
}

/* Starts a motion towards target at speed v (its sign is ignored); a servo that is off stays. */
static void start(AXIS *a, double target, double v)
{
    stop(a);
    if (!a->ready || v == 0 || target == a->pos) return;
    a->target = target;
    a->speed = target > a->pos ? fabs(v) : -fabs(v);
}

/* Looks the handle up and checks the link; *pa is the axis when it returns ERR_NO_ERR. */
static int get(uintptr_t handle, AXIS **pa)
{
    *pa = find(handle);
    if (*pa == NULL) return ERR_NO_OBJECT;
    if (!g_connected) return ERR_DISCONNECT;
    update(*pa);
    return ERR_NO_ERR;
}

#define WITH_AXIS(handle) AXIS *a; int err = get(handle, &a); if (err) return err;

uintptr_t MPI_CreateAxis(const char *name, int unit, int drive, int folder)
{
    if (unit < 0 || unit > 1 || drive < 0 || drive > 4 || folder < 0 || folder > 1) return 0;
    for (int i = 0; i < MAX_AXIS_NUM; i++) {
        AXIS *a = &g_axes[i];
        if (a->handle != 0) continue;
        memset(a, 0, sizeof *a);
        a->handle = ++g_last_handle;
        strncpy(a->name, name ? name : "", MAX_NAME_LEN);
        a->vel = 100; a->acc = 1000; a->dec = 1000; a->dec_kill = 10000;
        a->in_pos_width = 0.01; a->pos_limit = 1000; a->neg_limit = -1000;
        a->t = now();
        return a->handle;
    }
    return 0;
}

void MPI_DestroyAxis(uintptr_t handle)
{
    AXIS *a = find(handle);
    if (a) a->handle = 0;
}

int MPI_InitialAxis(uintptr_t handle, double vel, double acc, double dec, double dec_kill,
                    int smooth_time, double in_pos_width, double pos_limit, double neg_limit)
{
    WITH_AXIS(handle)
    a->vel = vel; a->acc = acc; a->dec = dec; a->dec_kill = dec_kill;
    a->smooth_time = smooth_time; a->in_pos_width = in_pos_width;
    a->pos_limit = pos_limit; a->neg_limit = neg_limit;
    return ERR_NO_ERR;
}

void MPI_GetVersion(char *ver) { strcpy(ver, STUB_VERSION); }

int MPI_ConnectMegaulink(int network_setting)
{
    int n = 0;
    (void)network_setting;
    for (int i = 0; i < MAX_AXIS_NUM; i++) {
        if (g_axes[i].handle == 0) continue;
        for (int j = 0; j < i; j++)
            if (g_axes[j].handle != 0 && strcmp(g_axes[i].name, g_axes[j].name) == 0)
                return ERR_DUPLICATE_AXIS_NAME;
        n++;
    }
    if (n == 0) return ERR_NO_SLAVE;
    /* Slave IDs follow creation order, which is the order of the handles. */
    for (int i = 0; i < MAX_AXIS_NUM; i++) {
        AXIS *a = &g_axes[i];
        if (a->handle == 0) continue;
        a->slave_id = 1;
        for (int j = 0; j < MAX_AXIS_NUM; j++)
            a->slave_id += g_axes[j].handle != 0 && g_axes[j].handle < a->handle;
    }
    g_slave_amount = n;
    g_connected = 1;
    return ERR_NO_ERR;
}

int MPI_Disconnect(void)
{
    for (int i = 0; i < MAX_AXIS_NUM; i++) {
        if (g_axes[i].handle == 0) continue;
        if (g_connected) stop(&g_axes[i]);
        g_axes[i].ready = 0;
    }
    g_connected = 0;
    return ERR_NO_ERR;
}

int MPI_GetSlaveAmount(int *amount)
{
    if (!g_connected) return ERR_DISCONNECT;
    *amount = g_slave_amount;
    return ERR_NO_ERR;
}

void MPI_GetComSuccess(int *state) { *state = g_connected; }

int MPI_GetSlaveID(uintptr_t handle, int *id) { WITH_AXIS(handle) *id = a->slave_id; return 0; }

int MPI_GetAxisName(uintptr_t handle, char *name) { WITH_AXIS(handle) strcpy(name, a->name); return 0; }

int MPI_GetFeedbackPos(uintptr_t handle, double *pos) { WITH_AXIS(handle) *pos = round(a->pos / STUB_ENCODER_RESOLUTION) * STUB_ENCODER_RESOLUTION; return 0; }

int MPI_GetFeedbackVel(uintptr_t handle, double *vel) { WITH_AXIS(handle) *vel = a->speed; return 0; }

#define PARAMETER(Name, type, field) \
    int MPI_Get##Name(uintptr_t handle, type *value) { WITH_AXIS(handle) *value = a->field; return 0; } \
    int MPI_Set##Name(uintptr_t handle, type value) { WITH_AXIS(handle) a->field = value; return 0; }

PARAMETER(Vel, double, vel)
PARAMETER(Acc, double, acc)
PARAMETER(Dec, double, dec)
PARAMETER(DecKill, double, dec_kill)
PARAMETER(SmoothTime, int, smooth_time)
PARAMETER(InPosWidth, double, in_pos_width)

int MPI_ServoOn(uintptr_t handle) { WITH_AXIS(handle) a->ready = 1; return 0; }

int MPI_ServoOff(uintptr_t handle) { WITH_AXIS(handle) stop(a); a->ready = 0; return 0; }

int MPI_ResetDrive(uintptr_t handle) { return MPI_ServoOff(handle); }

int MPI_MoveAbsolute(uintptr_t handle, double pos, double vel, double acc, double dec)
{
    WITH_AXIS(handle)
    (void)acc; (void)dec;
    start(a, pos, vel != 0 ? vel : a->vel);
    return ERR_NO_ERR;
}

int MPI_MoveRelative(uintptr_t handle, double dist, double vel, double acc, double dec)
{
    WITH_AXIS(handle)
    (void)acc; (void)dec;
    start(a, a->pos + dist, vel != 0 ? vel : a->vel);
    return ERR_NO_ERR;
}

int MPI_JogPositive(uintptr_t handle, double vel) { WITH_AXIS(handle) start(a, INFINITY, vel); return 0; }

int MPI_JogNegative(uintptr_t handle, double vel) { WITH_AXIS(handle) start(a, -INFINITY, vel); return 0; }

int MPI_StopMotion(uintptr_t handle) { WITH_AXIS(handle) stop(a); return 0; }

int MPI_StartHome(uintptr_t handle)
{
    WITH_AXIS(handle)
    a->homed = 0;
    start(a, 0, a->vel);
    if (a->speed != 0) a->homing = 1;
    else if (a->ready && a->pos == 0) a->homed = 1;
    return ERR_NO_ERR;
}

int MPI_SetZero(uintptr_t handle)
{
    WITH_AXIS(handle)
    a->target -= a->pos;
    a->pos = 0;
    return ERR_NO_ERR;
}

int MPI_EnableSwLimit(uintptr_t handle) { WITH_AXIS(handle) a->sw_limit_en = 1; return 0; }

int MPI_DisableSwLimit(uintptr_t handle) { WITH_AXIS(handle) a->sw_limit_en = 0; return 0; }

int MPI_IsReady(uintptr_t handle, int *flag) { WITH_AXIS(handle) *flag = a->ready; return 0; }

int MPI_IsHomed(uintptr_t handle, int *flag) { WITH_AXIS(handle) *flag = a->homed; return 0; }

int MPI_IsStopped(uintptr_t handle, int *flag) { WITH_AXIS(handle) *flag = a->speed == 0; return 0; }

int MPI_IsMoving(uintptr_t handle, int *flag) { WITH_AXIS(handle) *flag = a->speed != 0; return 0; }

int MPI_IsError(uintptr_t handle, int *flag) { WITH_AXIS(handle) *flag = 0; return 0; }

int MPI_IsSwLimitEn(uintptr_t handle, int *flag) { WITH_AXIS(handle) *flag = a->sw_limit_en; return 0; }

int MPI_IsHwLimit(uintptr_t handle, int *left, int *right)
{
    WITH_AXIS(handle)
    *left = 0;
    *right = 0;
    return ERR_NO_ERR;
}

int MPI_IsSwLimit(uintptr_t handle, int *left, int *right)
{
    WITH_AXIS(handle)
    *left = a->sw_limit_en && a->pos <= a->neg_limit;
    *right = a->sw_limit_en && a->pos >= a->pos_limit;
    return ERR_NO_ERR;
}

/* Polls the axis until flag is set or timeout_ms has passed. */
static int wait_for(AXIS *a, const int *flag, unsigned timeout_ms)
{
    double deadline = now() + timeout_ms / 1000.0;
    struct timespec tick = {0, 1000000};
    for (update(a); !*flag; update(a)) {
        if (now() >= deadline) return ERR_WAIT_TIMEOUT;
        nanosleep(&tick, NULL);
    }
    return ERR_NO_ERR;
}

int MPI_WaitServoReady(uintptr_t handle, unsigned timeout) { WITH_AXIS(handle) return wait_for(a, &a->ready, timeout); }

int MPI_WaitHomeOver(uintptr_t handle, unsigned timeout) { WITH_AXIS(handle) return wait_for(a, &a->homed, timeout); }

/* Inputs that are on are listed in AXIS_INPUTS_<axis name>, such as AXIS_INPUTS_X=1,3,12. */
int MPI_GetInputStatus(uintptr_t handle, int index, int *status)
{
    char var[sizeof "AXIS_INPUTS_" + MAX_NAME_LEN] = "AXIS_INPUTS_";
    const char *list;
    WITH_AXIS(handle)
    if (index < 1 || index > INPUT_NUM) return ERR_NOT_SUPPORT;
    strcat(var, a->name);
    list = getenv(var);
    *status = 0;
    while (list != NULL && *list != '\0') {
        char *next;
        if (strtol(list, &next, 10) == index && next != list) *status = 1;
        list = strchr(next, ',');
        if (list) list++;
    }
    return ERR_NO_ERR;
}

int MPI_GetOutputStatus(uintptr_t handle, int index, int *status)
{
    WITH_AXIS(handle)
    if (index < 1 || index > OUTPUT_NUM) return ERR_NOT_SUPPORT;
    *status = a->outputs[index];
    return ERR_NO_ERR;
}

static int set_output(uintptr_t handle, int index, int on)
{
    WITH_AXIS(handle)
    if (index < 1 || index > OUTPUT_NUM) return ERR_NOT_SUPPORT;
    a->outputs[index] = on;
    return ERR_NO_ERR;
}

int MPI_SetOutput(uintptr_t handle, int index) { return set_output(handle, index, 1); }

int MPI_ClearOutput(uintptr_t handle, int index) { return set_output(handle, index, 0); }

int MPI_GetVar(uintptr_t handle, const char *var, double *value)
{
    WITH_AXIS(handle)
    if (var == NULL || strcmp(var, "ver_mdp") != 0) return ERR_GET_VAR_ERROR;
    *value = STUB_MDP_VERSION;
    return ERR_NO_ERR;
}
