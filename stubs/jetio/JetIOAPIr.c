/*
 * Stand-in for JetIOAPIr.dll: opens Modbus/TCP sessions to a module (through libmodbus) and
 * serves the SYS_ calls the programs make. The module libraries share its table of sessions.
 * Each entry serves both the VB Declare and the C# DllImport of the call: a handle is written
 * as 4 bytes, a flag as 1 byte.
 */
#include "jetio.h"
#include <arpa/inet.h>
#include <ctype.h>
#include <errno.h>
#include <stdio.h>
#include <string.h>
#include <stdlib.h>

#define MAX_SESSIONS 64
static modbus_t *sessions[MAX_SESSIONS];

modbus_t *jetio_session(int hSession)
{
    return hSession > 0 && hSession <= MAX_SESSIONS ? sessions[hSession - 1] : NULL;
}

int jetio_code(int rc)
{
    if (rc >= 0)
        return 0;
    if (errno > MODBUS_ENOBASE && errno <= MODBUS_ENOBASE + MODBUS_EXCEPTION_GATEWAY_TARGET)
        return errno - MODBUS_ENOBASE;
    return JETIO_ERR_IO;
}

#define SESSION(ctx, h) modbus_t *ctx = jetio_session(h); if (!ctx) return JETIO_ERR_HANDLE

int jetio_read_holding(int hSession, int addr, int count, uint16_t *regs)
{
    SESSION(ctx, hSession);
    return jetio_code(modbus_read_registers(ctx, addr, count, regs));
}

int jetio_read_input(int hSession, int addr, int count, uint16_t *regs)
{
    SESSION(ctx, hSession);
    return jetio_code(modbus_read_input_registers(ctx, addr, count, regs));
}

int jetio_write_holding(int hSession, int addr, int count, const uint16_t *regs)
{
    SESSION(ctx, hSession);
    return jetio_code(modbus_write_registers(ctx, addr, count, regs));
}

int jetio_get_value(int hSession, int addr, double *pdblValue)
{
    uint16_t reg;
    int rc = jetio_read_input(hSession, addr, 1, &reg);
    if (rc == 0)
        *pdblValue = (int16_t)reg;
    return rc;
}

int jetio_get_ai(int hSession, unsigned char byChId, double *pdblAI)
{
    return byChId < AI_COUNT ? jetio_get_value(hSession, IR_AI + byChId, pdblAI) : JETIO_ERR_PARAM;
}

int jetio_get_byte(int hSession, int addr, unsigned char *pbyValue)
{
    uint16_t reg;
    int rc = jetio_read_holding(hSession, addr, 1, &reg);
    if (rc == 0)
        *pbyValue = (unsigned char)reg;
    return rc;
}

int jetio_set_status(int hSession, unsigned char byChId, unsigned char byStatus)
{
    uint16_t status;
    int rc = byChId < AI_COUNT ? jetio_read_holding(hSession, HR_STATUS, 1, &status) : JETIO_ERR_PARAM;
    if (rc)
        return rc;
    status = byStatus ? status | 1u << byChId : status & ~(1u << byChId);
    return jetio_write_holding(hSession, HR_STATUS, 1, &status);
}

/* Address text as the programs pass it: "IP" or "IP:port", white space around it ignored. */
int SYS_Install(int *phHandle, const char *lpszAddress)
{
    char ip[64], *colon, *end;
    const char *s = lpszAddress ? lpszAddress : "";
    size_t n;
    long port = MODBUS_TCP_DEFAULT_PORT;
    struct in_addr a;
    int i;

    while (isspace((unsigned char)*s))
        s++;
    n = strlen(s);
    while (n && isspace((unsigned char)s[n - 1]))
        n--;
    if (n == 0 || n >= sizeof ip)
        return JETIO_ERR_ADDRESS;
    memcpy(ip, s, n);
    ip[n] = 0;
    if ((colon = strchr(ip, ':')) != NULL) {
        port = strtol(colon + 1, &end, 10);
        if (end == colon + 1 || *end || port <= 0 || port > 65535)
            return JETIO_ERR_ADDRESS;
        *colon = 0;
    }
    if (inet_pton(AF_INET, ip, &a) != 1)
        return JETIO_ERR_ADDRESS;
    for (i = 0; i < MAX_SESSIONS && sessions[i]; i++)
        ;
    if (i == MAX_SESSIONS)
        return JETIO_ERR_IO;
    sessions[i] = modbus_new_tcp(ip, (int)port);
    if (!sessions[i])
        return JETIO_ERR_ADDRESS;
    if (modbus_connect(sessions[i]) == -1) {
        modbus_free(sessions[i]);
        sessions[i] = NULL;
        return JETIO_ERR_IO;
    }
    *phHandle = i + 1;
    return 0;
}

int SYS_Release(int hHandle)
{
    SESSION(ctx, hHandle);
    modbus_close(ctx);
    modbus_free(ctx);
    sessions[hHandle - 1] = NULL;
    return 0;
}

static int get_text(int hHandle, int addr, char *buf, int nSize)
{
    uint16_t regs[TEXT_REGS];
    char text[2 * TEXT_REGS + 1];
    int i, rc = jetio_read_input(hHandle, addr, TEXT_REGS, regs);
    if (rc)
        return rc;
    if (!buf || nSize <= 0)
        return JETIO_ERR_PARAM;
    for (i = 0; i < TEXT_REGS; i++) {
        text[2 * i] = (char)(regs[i] >> 8);
        text[2 * i + 1] = (char)(regs[i] & 0xFF);
    }
    text[2 * TEXT_REGS] = 0;
    snprintf(buf, (size_t)nSize, "%s", text);
    return 0;
}

int SYS_GetModuleName(int hHandle, char *pszName, int nSize)
{
    return get_text(hHandle, IR_NAME, pszName, nSize);
}

int SYS_GetModuleFirmware(int hHandle, char *pszFirmwareVersion, int nSize)
{
    return get_text(hHandle, IR_FIRMWARE, pszFirmwareVersion, nSize);
}

int SYS_GetWatchDogConfig(int hHandle, unsigned char *pbEnabled, double *pdblWDTimer)
{
    uint16_t regs[HR_WDTIMER + 2];
    int rc = jetio_read_holding(hHandle, HR_WATCHDOG, HR_WDTIMER + 2, regs);
    if (rc)
        return rc;
    *pbEnabled = regs[HR_WATCHDOG] != 0;
    *pdblWDTimer = modbus_get_float(regs + HR_WDTIMER);
    return 0;
}

int SYS_SetWatchDogConfig(int hHandle, unsigned char bEnabled, double dblWDTimer)
{
    uint16_t on = bEnabled != 0, timer[2];
    int rc = jetio_write_holding(hHandle, HR_WATCHDOG, 1, &on);
    if (rc)
        return rc;
    modbus_set_float((float)dblWDTimer, timer);
    return jetio_write_holding(hHandle, HR_WDTIMER, 2, timer);
}

int SYS_EnableWatchDog(int hHandle)
{
    uint16_t on = 1;
    return jetio_write_holding(hHandle, HR_WATCHDOG, 1, &on);
}

int SYS_DisableWatchDog(int hHandle)
{
    uint16_t off = 0;
    return jetio_write_holding(hHandle, HR_WATCHDOG, 1, &off);
}

/* byType 0 reads coils, 1 discrete inputs; bit n of the data is the n-th bit read. */
int SYS_ReadDiscreteModuleValues(int hSession, unsigned char byType, int nAddr, uint8_t *pcbData, int cbSize, int bitCount)
{
    uint8_t bits[MODBUS_MAX_READ_BITS];
    int i, rc;
    SESSION(ctx, hSession);
    if (bitCount <= 0 || bitCount > MODBUS_MAX_READ_BITS || byType > 1)
        return JETIO_ERR_PARAM;
    rc = byType == 0 ? modbus_read_bits(ctx, nAddr, bitCount, bits)
                     : modbus_read_input_bits(ctx, nAddr, bitCount, bits);
    if (rc < 0)
        return jetio_code(rc);
    for (i = 0; i < bitCount && i / 8 < cbSize; i++) {
        if (i % 8 == 0)
            pcbData[i / 8] = 0;
        pcbData[i / 8] |= (uint8_t)(bits[i] << (i % 8));
    }
    return 0;
}

/* byType 3 reads holding registers, 4 input registers. */
int SYS_ReadModuleValues(int hSession, unsigned char byType, int nAddr, uint16_t *pcwData, int cwSize, int wordCount)
{
    uint16_t regs[MODBUS_MAX_READ_REGISTERS];
    int rc;
    if (wordCount <= 0 || wordCount > MODBUS_MAX_READ_REGISTERS || (byType != 3 && byType != 4))
        return JETIO_ERR_PARAM;
    rc = byType == 3 ? jetio_read_holding(hSession, nAddr, wordCount, regs)
                     : jetio_read_input(hSession, nAddr, wordCount, regs);
    if (rc)
        return rc;
    memcpy(pcwData, regs, sizeof *regs * (size_t)(wordCount < cwSize ? wordCount : cwSize));
    return 0;
}

int SYS_WriteDiscreteModuleValues(int hSession, int nAddr, const uint8_t *pcbData, int cbSize, int bitCount, int bBroadcast)
{
    uint8_t bits[MODBUS_MAX_WRITE_BITS];
    int i;
    SESSION(ctx, hSession);
    if (bitCount <= 0 || bitCount > MODBUS_MAX_WRITE_BITS || bitCount > 8 * cbSize)
        return JETIO_ERR_PARAM;
    for (i = 0; i < bitCount; i++)
        bits[i] = pcbData[i / 8] >> (i % 8) & 1;
    return jetio_code(modbus_write_bits(ctx, nAddr, bitCount, bits));
}

int SYS_WriteModuleValues(int hSession, int nAddr, const uint16_t *pcwData, int cwSize, int wordCount, int bBroadcast)
{
    if (wordCount <= 0 || wordCount > MODBUS_MAX_WRITE_REGISTERS || wordCount > cwSize)
        return JETIO_ERR_PARAM;
    return jetio_write_holding(hSession, nAddr, wordCount, pcwData);
}
