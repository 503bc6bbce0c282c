/*
 * Version constants; BaseVersion is parsed into the license version numbers.
 */
using System;

internal class _XceedVersionInfo
{
	public const string BaseVersion = "5.1";
	public const string Version = "5.1.11524.15300";
}
