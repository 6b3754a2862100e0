/*
 * Stand-in for Windows' geo functions in kernel32 (GetUserGeoID, SetUserGeoID, GetUserDefaultLCID,
 * GetGeoInfoA, EnumSystemGeoID), which are not here. Mono's dllmap in App.exe.config sends kernel32
 * to this library. It holds a dozen nations with their Windows GeoIDs and English friendly names;
 * the user's location is kept for the process and starts at Vietnam.
 */
#include <string.h>

#define GEO_FRIENDLYNAME 8
#define LCID_EN_US 0x0409

static const struct {
    int id;
    const char *name;
} nations[] = {
    {12, "Australia"}, {39, "Canada"}, {45, "China"}, {84, "France"},
    {94, "Germany"}, {122, "Japan"}, {134, "Korea"}, {215, "Singapore"},
    {227, "Thailand"}, {242, "United Kingdom"}, {244, "United States"}, {251, "Vietnam"},
};

#define NATION_COUNT ((int)(sizeof nations / sizeof nations[0]))

static int user_geo_id = 251;

static const char *name_of(int id)
{
    for (int i = 0; i < NATION_COUNT; i++)
        if (nations[i].id == id)
            return nations[i].name;
    return NULL;
}

int GetUserGeoID(int geo_class)
{
    (void)geo_class;
    return user_geo_id;
}

/* Refuses (0) an ID that is not in the table. */
int SetUserGeoID(int geo_id)
{
    if (name_of(geo_id) == NULL)
        return 0;
    user_geo_id = geo_id;
    return 1;
}

int GetUserDefaultLCID(void)
{
    return LCID_EN_US;
}

/* Answers the friendly name; fails (0) and leaves the buffer empty when it does not fit. */
int GetGeoInfoA(int location, int geo_type, char *data, int cch_data, int lang_id)
{
    (void)lang_id;
    const char *name = geo_type == GEO_FRIENDLYNAME ? name_of(location) : NULL;
    int needed = name == NULL ? 0 : (int)strlen(name) + 1;
    if (name == NULL || needed > cch_data) {
        if (data != NULL && cch_data > 0)
            data[0] = '\0';
        return 0;
    }
    memcpy(data, name, (size_t)needed);
    return needed;
}

/* Calls back for each nation, in table order, until the callback returns 0. */
int EnumSystemGeoID(int geo_class, int parent_geo_id, int (*geo_enum_proc)(int))
{
    (void)geo_class;
    (void)parent_geo_id;
    for (int i = 0; i < NATION_COUNT; i++)
        if (!geo_enum_proc(nations[i].id))
            break;
    return 1;
}
