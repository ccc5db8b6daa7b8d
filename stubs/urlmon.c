/* Stand-in for urlmon's UrlMkSetSessionOption, which Linux lacks; Mono loads it as liburlmon.so.
 * For URLMON_OPTION_USERAGENT it keeps and prints the user agent it is given. */
#include <stdio.h>

#define URLMON_OPTION_USERAGENT 0x10000001
#define S_OK 0
#define E_INVALIDARG ((int)0x80070057)

static char user_agent[1024];

int UrlMkSetSessionOption(int option, const char *buffer, int length, int reserved)
{
    if (option != URLMON_OPTION_USERAGENT || buffer == NULL || length < 0)
        return E_INVALIDARG;
    snprintf(user_agent, sizeof user_agent, "%.*s", length, buffer);
    printf("user agent %s\n", user_agent);
    fflush(stdout);
    return S_OK;
}
