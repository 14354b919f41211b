# Sourced by start.sh and test.sh: builds the C stand-ins when missing or older than their source
# and puts the stand-ins in stubs/ before the machine's own programs (see README).
stubs=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
mkdir -p "$stubs/lib"
for name in kernel32 user32 powrprof; do
    [ "$stubs/lib/lib$name.so" -nt "$stubs/$name.c" ] || cc -shared -fPIC -o "$stubs/lib/lib$name.so" "$stubs/$name.c" || exit 1
done
export PATH="$stubs/bin:$PATH" LD_LIBRARY_PATH="$stubs/lib${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}" MONO_IOMAP=all
