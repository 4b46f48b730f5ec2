/* Stand-in for JetIO6550r.dll, the digital I/O module's library: Modbus/TCP through JetIOAPIr. */
#include "jetio.h"

/* DI0-DI13 into two bytes (DI8-DI13 in bits 0-5 of the second), DO0-DO7 into one. */
int DIO_GetDIO(int hSession, unsigned char *pbDIs, unsigned char *pbDOs)
{
    uint8_t di[DI_COUNT], dout[DO_COUNT];
    int i;
    modbus_t *ctx = jetio_session(hSession);
    if (!ctx)
        return JETIO_ERR_HANDLE;
    if (modbus_read_input_bits(ctx, 0, DI_COUNT, di) < 0 || modbus_read_bits(ctx, 0, DO_COUNT, dout) < 0)
        return jetio_code(-1);
    pbDIs[0] = pbDIs[1] = *pbDOs = 0;
    for (i = 0; i < DI_COUNT; i++)
        pbDIs[i / 8] |= (unsigned char)(di[i] << (i % 8));
    for (i = 0; i < DO_COUNT; i++)
        *pbDOs |= (unsigned char)(dout[i] << i);
    return 0;
}

int DIO_SetDO(int hSession, unsigned char byBitPos, int bDO)
{
    modbus_t *ctx = jetio_session(hSession);
    if (!ctx)
        return JETIO_ERR_HANDLE;
    if (byBitPos >= DO_COUNT)
        return JETIO_ERR_PARAM;
    return jetio_code(modbus_write_bit(ctx, byBitPos, bDO != 0));
}

/* The present DO pattern is stored at addr. */
static int store_do(int hSession, int addr)
{
    unsigned char di[2], dout;
    uint16_t reg;
    int rc = DIO_GetDIO(hSession, di, &dout);
    reg = dout;
    return rc ? rc : jetio_write_holding(hSession, addr, 1, &reg);
}

int DIO_SetPowerOnDO(int hSession)
{
    return store_do(hSession, HR_DO_POWERON);
}

int DIO_SetSafetyDO(int hSession)
{
    return store_do(hSession, HR_DO_SAFE);
}
