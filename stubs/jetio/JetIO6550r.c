/* Stand-in for JetIO6550r.dll, the digital I/O module's library: Modbus/TCP through JetIOAPIr. */
#include "jetio.h"

/* DI0-DI13 into two bytes (DI8-DI13 in bits 0-5 of the second), DO0-DO7 into one. */
int DIO_GetDIO(int hSession, unsigned char *pbDIs, unsigned char *pbDOs)
{
    int rc = SYS_ReadDiscreteModuleValues(hSession, 1, 0, pbDIs, 2, DI_COUNT);
    return rc ? rc : SYS_ReadDiscreteModuleValues(hSession, 0, 0, pbDOs, 1, DO_COUNT);
}

int DIO_SetDO(int hSession, unsigned char byBitPos, int bDO)
{
    uint8_t bit = bDO != 0;
    return byBitPos < DO_COUNT ? SYS_WriteDiscreteModuleValues(hSession, byBitPos, &bit, 1, 1, 0) : JETIO_ERR_PARAM;
}

/* The present DO pattern is stored at addr. */
static int store_do(int hSession, int addr)
{
    uint8_t dout;
    uint16_t reg;
    int rc = SYS_ReadDiscreteModuleValues(hSession, 0, 0, &dout, 1, DO_COUNT);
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
