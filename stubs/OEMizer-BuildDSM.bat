#!/bin/bash
# Stand-in for the host that runs OEMizer-BuildDSM.bat on Windows: cmd, and the kitchen's
# ..\Tools\buildDSM.exe, neither of which exists here. Put this folder first on PATH; Mono's Shell
# then runs this script in the working folder. It carries out the batch that OEMizer wrote there:
# the cd into the OEM folder and, for the buildDSM line, checks that the package folder is there
# and prints the files it holds. A missing batch or folder gives a message and exit 1.
bat=OEMizer-BuildDSM.bat
[ -f "$bat" ] || { echo "OEMizer-BuildDSM: no $bat in $(pwd)" >&2; exit 1; }
while IFS= read -r line || [ -n "$line" ]; do
    line=${line%$'\r'}
    case $line in
        cd\ *)
            dir=${line#cd }; dir=${dir#\"}; dir=${dir%\"}
            cd "${dir//\\//}" || exit 1 ;;
        *buildDSM.exe\ *)
            package=${line#*buildDSM.exe }; package=${package//\\//}
            if [ ! -d "$package" ]; then
                echo "buildDSM: the package folder $package is missing" >&2
                exit 1
            fi
            echo "buildDSM: $package"
            ls -1 "$package" ;;
    esac
done < "$bat"
exit 0
