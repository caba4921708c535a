/*
 * Holds a build label string and a fixed build timestamp built from a tick count.
 */
using System;

namespace YTSubsToRSS
{
    internal static class BuildTimeStampModule
    {
        public const string BuildInfo = "Release build: 2026-09-08";

        public static DateTime GetBuildTimestampUTC()
        {
            return new DateTime(639244627002057829L);
        }
    }
}
