cd BFBuilder\DataABC
start edit_pc_addon_localize.bat