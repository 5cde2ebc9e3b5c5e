' TEMPORARY: empty layout routines so the build compiles; each moves into its form when written.
