#!/bin/sh
# ./dev.sh test      builds everything and runs all tests (xunit options may follow)
# ./dev.sh dialer    builds and starts the dialer (Cricket) from the run folder run/
# ./dev.sh smstext   builds and starts smstext from the same run folder
# Where there is no screen (no DISPLAY), each runs under Xvfb.
set -e
top=$(cd "$(dirname "$0")" && pwd)

if [ -z "$DISPLAY" ] && [ -z "$DEV_UNDER_XVFB" ]; then
    DEV_UNDER_XVFB=1 exec xvfb-run -a -s "-screen 0 1280x1024x24" "$0" "$@"
fi

# The programs name their files on Windows' C: drive in four spellings. MONO_IOMAP=all turns
# their backslashes into slashes, relative to the working folder, so this folder holds one tree
# under C:/powerdialer that every spelling reaches. File.Exists doesn't map: the two files the
# programs test that way live under their literal Windows names here, linked into the tree.
make_tree() {
    mkdir -p "$1/C:/powerdialer"
    cd "$1/C:/powerdialer"
    mkdir -p bin logs messages pammessages clicktocall smsmessages apps
    ln -sfn '../../../c:\powerdialer\bin\clickdialer.ini' bin/clickdialer.ini
    ln -sfn '../../../C:\Powerdialer\smsmessages\smsmessages.csv' smsmessages/smsmessages.csv
    cd ..
    ln -sfn powerdialer Powerdialer
    ln -sfn powerdialer PowerDialer
    cd ..
    ln -sfn C: c:
    cd "$top"
}

# The .NET build, then the Windows-DLL stand-ins compiled for this machine beside each .exe.
build() {
    dotnet build "$top/tests/Tests.vbproj" -nologo -v quiet
    for out in "$top"/Cricket/bin/Debug/net48 "$top"/smstext/bin/Debug/net48 "$top"/tests/bin/Debug/net48; do
        cc -shared -fPIC -o "$out/libkernel32.so" "$top/stubs/native/kernel32.c"
        cc -shared -fPIC -o "$out/libwinmm.so" "$top/stubs/native/winmm.c"
    done
}

export MONO_IOMAP=all
case "$1" in
test)
    shift
    build
    run=$(mktemp -d)
    make_tree "$run"
    set +e
    DEV_RUN_FOLDER=$run mono --debug ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
        "$top/tests/bin/Debug/net48/Tests.dll" -noshadow -parallel none "$@" | tee "$run/results.txt"
    total=$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \2 \3/p' "$run/results.txt" | tail -1)
    set -- $total
    failed=$(( ${2:-1} + ${3:-0} ))
    echo "$(( ${1:-0} - ${2:-0} - ${3:-0} )) passed, $failed failed"
    [ "$failed" -eq 0 ]
    status=$?
    rm -rf "$run"
    exit $status
    ;;
dialer|smstext)
    build
    make_tree "$top/run"
    cd "$top/run"
    if [ "$1" = dialer ]; then
        exec mono "$top/Cricket/bin/Debug/net48/Cricket.exe"
    fi
    exec mono "$top/smstext/bin/Debug/net48/smstext.exe"
    ;;
*)
    sed -n '2,5s/^# //p' "$0"
    exit 2
    ;;
esac
